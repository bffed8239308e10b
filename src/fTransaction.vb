' Holds the private per-instance fields of a DevExpress XtraForm partial class, each starting at a
' fixed default, plus a constructor that builds its designer-made controls.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraEditors.Repository

Partial Public Class fTransaction
    Inherits DevExpress.XtraEditors.XtraForm
    Dim CalculateON As Boolean = True
    ''' <summary>
    ''' Public, so code outside the form can set it; it is 0 until assigned.
    ''' </summary>
    Public xID As Long

    Dim xDescriptionDirty As Boolean
    Dim xLayoutString As String = ""
    Dim SelLayout As String = ""

    Dim xValid As Boolean
    Dim vLoad As Boolean = False
    Dim xCellValueChangedStart As Boolean = False
    Dim xSelCurParity As Decimal = 0

    ''' <summary>
    ''' Untyped keys and values, so anything read back needs a cast.
    ''' </summary>
    Dim cumulatives As New Hashtable()
    Dim lockUpdates As Boolean = False

    ''' <summary>
    ''' InitializeComponent runs first, so the designer controls exist before any other code touches
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
