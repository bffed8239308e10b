<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fTransaction
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents gv As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DsTransaction As dsTransaction
    Friend WithEvents TblTransactionBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblTransactionTableAdapter As dsTransactionTableAdapters.tblTransactionTableAdapter
    Friend WithEvents colTID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collnkPFID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collnkActionID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collnkStatusID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collnkLotID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collnkSID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQuantity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAccruedInt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTaxWithHeld As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBalance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collnkCurID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colShareBal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colXRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAmountBase As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collnkSourceID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colXRateUpDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents imageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents colCumulative As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repDescription As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colOtherFee As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gpPortfolio As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lnkPFID As QUAMENO.SwLookUpEditControl
    Friend WithEvents btnFilter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colsPriceFactor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOrderNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents tPFCur As DevExpress.XtraEditors.TextEdit
    Friend WithEvents labPFCur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnDeleteSecurity As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAppendSecurity As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tBaseCur As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnMerge As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ckhOnOff As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnWarn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colAmtBal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAvgCost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAmtBalB As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAvgCostB As DevExpress.XtraGrid.Columns.GridColumn
End Class
