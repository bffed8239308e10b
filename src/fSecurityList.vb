' Partial designer half of a DevExpress XtraForm that declares the form's grid columns, editors,
' buttons, picture controls, timers and image collection, plus a few private and public string,
' Long and Boolean fields with their starting values. The constructor builds the controls through
' InitializeComponent, and Dispose releases the shared components container before handing
' disposal to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class fSecurityList
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' InitializeComponent is the first call here, so any code added to this constructor should
    ''' come after it and not touch the WithEvents fields before they are assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, managed objects must not be touched, so the container is
        ' released only on an explicit Dispose. The Nothing check covers a form that never created
        ' a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both paths, so the base form's own resources are released whether or not the
        ' container was disposed.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these fields, and assigning a new object to a field
    ''' moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents colY_MktCap As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colY_Open As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colY_OpenInterest As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colY_PEGRatio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colY_PERatio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colY_PrevClose As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colY_Price As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colY_PriceSales As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colY_QuoteCurrency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colY_ShortRatio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colY_TodaysHigh As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colY_TodaysLow As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colY_TrgPrice1yr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colY_Updated As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colY_Volume As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colY_Yield As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cUpdate As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents colLastUpdateSrc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents pDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents labDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pStop As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents pStart As DevExpress.XtraEditors.PictureEdit
    ''' <summary>
    ''' Both WinForms timers raise Tick on the UI thread, so their handlers can touch these controls
    ''' directly.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MetastockUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents btnAppendSecurity As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDeleteSecurity As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colSymbolY As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents imageCollection4 As DevExpress.Utils.ImageCollection
    Friend WithEvents colGr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repGr As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox

    Private KalanSure As Long
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so string operations on it do not throw
    ''' before it is set. xNewSymbol below follows the same rule.
    ''' </summary>
    Public xLayoutString As String = ""
    Dim SelLayout As String = ""
    Dim SecListIA As String = ""
    Dim SecListAA As String = ""
    Dim SecListAAS As String = ""
    Dim SecListIAS As String = ""
    Dim SecListD As String = ""
    Public xNewSymbol As String = ""
    Dim xValid As Boolean
    Dim inxPS As Long = 6
    Dim inxSY As Long = 7
    Dim inxAL As Long = 8
    Dim xLoad As Boolean = False

End Class
