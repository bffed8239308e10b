' Designer-side half of a DevExpress form that declares its controls, data components and
' form-level state. The constructor builds the controls through InitializeComponent, and Dispose
' releases the shared component container before the base form. The controls include a chart, two
' typed datasets each paired with a table adapter and a binding source, grid columns, a printing
' system with two component links, spin editors and buttons.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class fPosition
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit dispose, when disposing is True; on the
        ' finalizer path, or when the container is Nothing, this step is skipped.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is always disposed, after the container, whatever the value of disposing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these fields WithEvents lets Handles clauses in the form's other partial part bind
    ''' to them, and assigning a new instance moves those handlers to it.
    ''' </summary>
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ChartControl3 As DevExpress.XtraCharts.ChartControl
    Friend WithEvents VGraph1TableAdapter As QUAMENO.dsG1TableAdapters.vGraph1TableAdapter
    Friend WithEvents DsG1 As QUAMENO.dsG1
    Friend WithEvents VGraph1BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsG2 As QUAMENO.dsG2
    Friend WithEvents VG2BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents VG2TableAdapter As QUAMENO.dsG2TableAdapters.vG2TableAdapter
    Friend WithEvents colCostT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBaseCost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCostT1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBaseCost1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents PrintableComponentLink2 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpinEdit2 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpinEdit1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpinEdit8 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpinEdit7 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpinEdit6 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpinEdit5 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpinEdit4 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpinEdit3 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents btnCopyC2T As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnWarn As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Class-level Dim fields are Private; the Int64 fields start at 0 unless given a value here.
    ''' </summary>
    Dim xHID As Int64 = 0
    Dim KalanSure As Int64
    Dim T3 As Int64 = 0
    ''' <summary>
    ''' These three start at 5, 6 and 7 and, as plain fields rather than constants, can be
    ''' reassigned at run time.
    ''' </summary>
    Dim inxPS As Int64 = 5
    Dim inxSY As Int64 = 6
    Dim inxAL As Int64 = 7
    ''' <summary>
    ''' With no initializer, these flags all start as False.
    ''' </summary>
    Dim PFKapali As Boolean
    Dim vFormLoad As Boolean
    Dim xValid As Boolean
    Dim AllPF_Start As Boolean
End Class
