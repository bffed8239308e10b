Partial Class fTransaction
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fTransaction))
        Me.grd = New DevExpress.XtraGrid.GridControl
        Me.TblTransactionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsTransaction = New QUAMENO.dsTransaction
        Me.gv = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colTID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.collnkPFID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.collnkActionID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.collnkStatusID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.collnkLotID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTDate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.collnkSID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTDescription = New DevExpress.XtraGrid.Columns.GridColumn
        Me.repDescription = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colQuantity = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPrice = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFee = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAccruedInt = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOtherFee = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTaxWithHeld = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAmount = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBalance = New DevExpress.XtraGrid.Columns.GridColumn
        Me.collnkCurID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colShareBal = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colXRate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAmountBase = New DevExpress.XtraGrid.Columns.GridColumn
        Me.collnkSourceID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colXRateUpDate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNote = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCumulative = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colsPriceFactor = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOrderNo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.SecType = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAmtBal = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAvgCost = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAmtBalB = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAvgCostB = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.TblTransactionTableAdapter = New QUAMENO.dsTransactionTableAdapters.tblTransactionTableAdapter
        Me.imageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.gpPortfolio = New DevExpress.XtraEditors.GroupControl
        Me.btnWarn = New DevExpress.XtraEditors.SimpleButton
        Me.ckhOnOff = New DevExpress.XtraEditors.CheckEdit
        Me.btnMerge = New DevExpress.XtraEditors.SimpleButton
        Me.tBaseCur = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl
        Me.btnDeleteSecurity = New DevExpress.XtraEditors.SimpleButton
        Me.btnAppendSecurity = New DevExpress.XtraEditors.SimpleButton
        Me.tPFCur = New DevExpress.XtraEditors.TextEdit
        Me.labPFCur = New DevExpress.XtraEditors.LabelControl
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.btnFilter = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.lnkPFID = New QUAMENO.SwLookUpEditControl
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblTransactionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsTransaction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpPortfolio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpPortfolio.SuspendLayout()
        CType(Me.ckhOnOff.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tBaseCur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tPFCur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lnkPFID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grd
        '
        Me.grd.DataSource = Me.TblTransactionBindingSource
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Location = New System.Drawing.Point(0, 33)
        Me.grd.MainView = Me.gv
        Me.grd.Name = "grd"
        Me.grd.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repDescription})
        Me.grd.Size = New System.Drawing.Size(1034, 415)
        Me.grd.TabIndex = 0
        Me.grd.ToolTipController = Me.ToolTipController1
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gv})
        Me.grd.Visible = False
        '
        'TblTransactionBindingSource
        '
        Me.TblTransactionBindingSource.DataMember = "tblTransaction"
        Me.TblTransactionBindingSource.DataSource = Me.DsTransaction
        '
        'DsTransaction
        '
        Me.DsTransaction.DataSetName = "dsTransaction"
        Me.DsTransaction.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'gv
        '
        Me.gv.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gv.Appearance.FooterPanel.Options.UseFont = True
        Me.gv.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTID, Me.collnkPFID, Me.collnkActionID, Me.collnkStatusID, Me.collnkLotID, Me.colTDate, Me.collnkSID, Me.colTDescription, Me.colQuantity, Me.colPrice, Me.colFee, Me.colAccruedInt, Me.colOtherFee, Me.colTaxWithHeld, Me.colAmount, Me.colBalance, Me.collnkCurID, Me.colShareBal, Me.colXRate, Me.colAmountBase, Me.collnkSourceID, Me.colXRateUpDate, Me.colNote, Me.colCumulative, Me.colsPriceFactor, Me.colOrderNo, Me.SecType, Me.colAmtBal, Me.colAvgCost, Me.colAmtBalB, Me.colAvgCostB})
        Me.gv.GridControl = Me.grd
        Me.gv.Name = "gv"
        Me.gv.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseUp
        Me.gv.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.gv.OptionsView.ColumnAutoWidth = False
        Me.gv.OptionsView.ShowFooter = True
        '
        'colTID
        '
        Me.colTID.FieldName = "TID"
        Me.colTID.Name = "colTID"
        Me.colTID.OptionsColumn.AllowShowHide = False
        Me.colTID.OptionsColumn.ShowInCustomizationForm = False
        '
        'collnkPFID
        '
        Me.collnkPFID.AppearanceHeader.Options.UseTextOptions = True
        Me.collnkPFID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.collnkPFID.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.collnkPFID.Caption = "Portfolio"
        Me.collnkPFID.FieldName = "lnkPFID"
        Me.collnkPFID.Name = "collnkPFID"
        '
        'collnkActionID
        '
        Me.collnkActionID.AppearanceCell.ForeColor = System.Drawing.Color.Red
        Me.collnkActionID.AppearanceCell.Options.UseForeColor = True
        Me.collnkActionID.AppearanceHeader.Options.UseTextOptions = True
        Me.collnkActionID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.collnkActionID.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.collnkActionID.Caption = "Action"
        Me.collnkActionID.FieldName = "lnkActionID"
        Me.collnkActionID.Name = "collnkActionID"
        Me.collnkActionID.OptionsColumn.FixedWidth = True
        Me.collnkActionID.Visible = True
        Me.collnkActionID.VisibleIndex = 0
        Me.collnkActionID.Width = 50
        '
        'collnkStatusID
        '
        Me.collnkStatusID.AppearanceHeader.Options.UseTextOptions = True
        Me.collnkStatusID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.collnkStatusID.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.collnkStatusID.Caption = "Status"
        Me.collnkStatusID.FieldName = "lnkStatusID"
        Me.collnkStatusID.Name = "collnkStatusID"
        Me.collnkStatusID.OptionsColumn.FixedWidth = True
        Me.collnkStatusID.Visible = True
        Me.collnkStatusID.VisibleIndex = 1
        Me.collnkStatusID.Width = 55
        '
        'collnkLotID
        '
        Me.collnkLotID.AppearanceHeader.Options.UseTextOptions = True
        Me.collnkLotID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.collnkLotID.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.collnkLotID.Caption = "Lot"
        Me.collnkLotID.FieldName = "lnkLotID"
        Me.collnkLotID.Name = "collnkLotID"
        Me.collnkLotID.OptionsColumn.AllowFocus = False
        Me.collnkLotID.OptionsColumn.FixedWidth = True
        Me.collnkLotID.OptionsColumn.ReadOnly = True
        Me.collnkLotID.OptionsColumn.TabStop = False
        Me.collnkLotID.Visible = True
        Me.collnkLotID.VisibleIndex = 2
        Me.collnkLotID.Width = 45
        '
        'colTDate
        '
        Me.colTDate.AppearanceHeader.Options.UseTextOptions = True
        Me.colTDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colTDate.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colTDate.Caption = "Date"
        Me.colTDate.FieldName = "TDate"
        Me.colTDate.Name = "colTDate"
        Me.colTDate.OptionsColumn.FixedWidth = True
        Me.colTDate.Visible = True
        Me.colTDate.VisibleIndex = 3
        Me.colTDate.Width = 70
        '
        'collnkSID
        '
        Me.collnkSID.AppearanceHeader.Options.UseTextOptions = True
        Me.collnkSID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.collnkSID.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.collnkSID.Caption = "Symbol"
        Me.collnkSID.FieldName = "lnkSID"
        Me.collnkSID.Name = "collnkSID"
        Me.collnkSID.OptionsColumn.FixedWidth = True
        Me.collnkSID.Visible = True
        Me.collnkSID.VisibleIndex = 4
        Me.collnkSID.Width = 70
        '
        'colTDescription
        '
        Me.colTDescription.AppearanceHeader.Options.UseTextOptions = True
        Me.colTDescription.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colTDescription.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colTDescription.Caption = "Description"
        Me.colTDescription.ColumnEdit = Me.repDescription
        Me.colTDescription.FieldName = "TDescription"
        Me.colTDescription.Name = "colTDescription"
        Me.colTDescription.OptionsColumn.FixedWidth = True
        Me.colTDescription.Visible = True
        Me.colTDescription.VisibleIndex = 5
        Me.colTDescription.Width = 80
        '
        'repDescription
        '
        Me.repDescription.AutoHeight = False
        Me.repDescription.MaxLength = 50
        Me.repDescription.Name = "repDescription"
        '
        'colQuantity
        '
        Me.colQuantity.AppearanceHeader.Options.UseTextOptions = True
        Me.colQuantity.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colQuantity.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colQuantity.Caption = "Quantity"
        Me.colQuantity.DisplayFormat.FormatString = "n0"
        Me.colQuantity.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colQuantity.FieldName = "Quantity"
        Me.colQuantity.Name = "colQuantity"
        Me.colQuantity.OptionsColumn.FixedWidth = True
        Me.colQuantity.Visible = True
        Me.colQuantity.VisibleIndex = 6
        Me.colQuantity.Width = 60
        '
        'colPrice
        '
        Me.colPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.colPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colPrice.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colPrice.Caption = "Price"
        Me.colPrice.DisplayFormat.FormatString = "n2"
        Me.colPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPrice.FieldName = "Price"
        Me.colPrice.Name = "colPrice"
        Me.colPrice.OptionsColumn.FixedWidth = True
        Me.colPrice.Visible = True
        Me.colPrice.VisibleIndex = 7
        Me.colPrice.Width = 65
        '
        'colFee
        '
        Me.colFee.AppearanceHeader.Options.UseTextOptions = True
        Me.colFee.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colFee.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colFee.Caption = "Commission"
        Me.colFee.DisplayFormat.FormatString = "n2"
        Me.colFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colFee.FieldName = "Fee"
        Me.colFee.Name = "colFee"
        Me.colFee.OptionsColumn.FixedWidth = True
        Me.colFee.Visible = True
        Me.colFee.VisibleIndex = 8
        Me.colFee.Width = 60
        '
        'colAccruedInt
        '
        Me.colAccruedInt.AppearanceHeader.Options.UseTextOptions = True
        Me.colAccruedInt.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colAccruedInt.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colAccruedInt.Caption = "Accrued Int"
        Me.colAccruedInt.DisplayFormat.FormatString = "n2"
        Me.colAccruedInt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAccruedInt.FieldName = "AccruedInt"
        Me.colAccruedInt.Name = "colAccruedInt"
        Me.colAccruedInt.OptionsColumn.FixedWidth = True
        Me.colAccruedInt.Visible = True
        Me.colAccruedInt.VisibleIndex = 9
        Me.colAccruedInt.Width = 55
        '
        'colOtherFee
        '
        Me.colOtherFee.AppearanceHeader.Options.UseTextOptions = True
        Me.colOtherFee.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colOtherFee.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colOtherFee.Caption = "Other Fee"
        Me.colOtherFee.DisplayFormat.FormatString = "n2"
        Me.colOtherFee.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colOtherFee.FieldName = "OtherFee"
        Me.colOtherFee.Name = "colOtherFee"
        Me.colOtherFee.OptionsColumn.FixedWidth = True
        Me.colOtherFee.Visible = True
        Me.colOtherFee.VisibleIndex = 10
        Me.colOtherFee.Width = 60
        '
        'colTaxWithHeld
        '
        Me.colTaxWithHeld.AppearanceHeader.Options.UseTextOptions = True
        Me.colTaxWithHeld.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colTaxWithHeld.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colTaxWithHeld.Caption = "Tax Witheld"
        Me.colTaxWithHeld.FieldName = "TaxWithHeld"
        Me.colTaxWithHeld.Name = "colTaxWithHeld"
        Me.colTaxWithHeld.OptionsColumn.AllowShowHide = False
        Me.colTaxWithHeld.OptionsColumn.FixedWidth = True
        Me.colTaxWithHeld.OptionsColumn.ShowInCustomizationForm = False
        Me.colTaxWithHeld.Width = 60
        '
        'colAmount
        '
        Me.colAmount.AppearanceHeader.Options.UseTextOptions = True
        Me.colAmount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colAmount.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colAmount.Caption = "Amount"
        Me.colAmount.DisplayFormat.FormatString = "n2"
        Me.colAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAmount.FieldName = "Amount"
        Me.colAmount.Name = "colAmount"
        Me.colAmount.OptionsColumn.FixedWidth = True
        Me.colAmount.Visible = True
        Me.colAmount.VisibleIndex = 12
        Me.colAmount.Width = 80
        '
        'colBalance
        '
        Me.colBalance.AppearanceHeader.Options.UseTextOptions = True
        Me.colBalance.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colBalance.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colBalance.Caption = "Cash"
        Me.colBalance.DisplayFormat.FormatString = "n2"
        Me.colBalance.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBalance.FieldName = "Balance"
        Me.colBalance.Name = "colBalance"
        Me.colBalance.OptionsColumn.FixedWidth = True
        Me.colBalance.OptionsColumn.ReadOnly = True
        Me.colBalance.OptionsColumn.TabStop = False
        Me.colBalance.SummaryItem.DisplayFormat = "{0:n2}"
        Me.colBalance.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Custom
        Me.colBalance.Visible = True
        Me.colBalance.VisibleIndex = 13
        '
        'collnkCurID
        '
        Me.collnkCurID.AppearanceHeader.Options.UseTextOptions = True
        Me.collnkCurID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.collnkCurID.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.collnkCurID.Caption = "Currency"
        Me.collnkCurID.FieldName = "lnkCurID"
        Me.collnkCurID.Name = "collnkCurID"
        Me.collnkCurID.OptionsColumn.AllowShowHide = False
        Me.collnkCurID.OptionsColumn.FixedWidth = True
        Me.collnkCurID.OptionsColumn.ReadOnly = True
        Me.collnkCurID.Width = 48
        '
        'colShareBal
        '
        Me.colShareBal.AppearanceHeader.Options.UseTextOptions = True
        Me.colShareBal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colShareBal.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colShareBal.Caption = "Share Bal"
        Me.colShareBal.DisplayFormat.FormatString = "n0"
        Me.colShareBal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colShareBal.FieldName = "ShareBal"
        Me.colShareBal.Name = "colShareBal"
        Me.colShareBal.OptionsColumn.FixedWidth = True
        Me.colShareBal.OptionsColumn.ReadOnly = True
        Me.colShareBal.OptionsColumn.TabStop = False
        Me.colShareBal.Visible = True
        Me.colShareBal.VisibleIndex = 14
        Me.colShareBal.Width = 57
        '
        'colXRate
        '
        Me.colXRate.AppearanceHeader.Options.UseTextOptions = True
        Me.colXRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colXRate.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colXRate.Caption = "X-Rate"
        Me.colXRate.DisplayFormat.FormatString = "n2"
        Me.colXRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colXRate.FieldName = "XRate"
        Me.colXRate.Name = "colXRate"
        Me.colXRate.OptionsColumn.AllowShowHide = False
        Me.colXRate.OptionsColumn.FixedWidth = True
        Me.colXRate.Visible = True
        Me.colXRate.VisibleIndex = 11
        Me.colXRate.Width = 55
        '
        'colAmountBase
        '
        Me.colAmountBase.AppearanceHeader.Options.UseTextOptions = True
        Me.colAmountBase.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colAmountBase.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colAmountBase.Caption = "Base Amount"
        Me.colAmountBase.DisplayFormat.FormatString = "n2"
        Me.colAmountBase.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAmountBase.FieldName = "AmountBase"
        Me.colAmountBase.Name = "colAmountBase"
        Me.colAmountBase.OptionsColumn.AllowShowHide = False
        Me.colAmountBase.OptionsColumn.FixedWidth = True
        Me.colAmountBase.OptionsColumn.TabStop = False
        Me.colAmountBase.Visible = True
        Me.colAmountBase.VisibleIndex = 16
        Me.colAmountBase.Width = 80
        '
        'collnkSourceID
        '
        Me.collnkSourceID.AppearanceHeader.Options.UseTextOptions = True
        Me.collnkSourceID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.collnkSourceID.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.collnkSourceID.Caption = "Source"
        Me.collnkSourceID.FieldName = "lnkSourceID"
        Me.collnkSourceID.Name = "collnkSourceID"
        Me.collnkSourceID.OptionsColumn.AllowShowHide = False
        Me.collnkSourceID.OptionsColumn.FixedWidth = True
        Me.collnkSourceID.OptionsColumn.ShowInCustomizationForm = False
        Me.collnkSourceID.Width = 70
        '
        'colXRateUpDate
        '
        Me.colXRateUpDate.AppearanceHeader.Options.UseTextOptions = True
        Me.colXRateUpDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colXRateUpDate.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colXRateUpDate.Caption = "X-Rate UpDate"
        Me.colXRateUpDate.FieldName = "XRateUpDate"
        Me.colXRateUpDate.Name = "colXRateUpDate"
        Me.colXRateUpDate.OptionsColumn.AllowShowHide = False
        Me.colXRateUpDate.OptionsColumn.FixedWidth = True
        Me.colXRateUpDate.OptionsColumn.ShowInCustomizationForm = False
        Me.colXRateUpDate.Width = 70
        '
        'colNote
        '
        Me.colNote.AppearanceHeader.Options.UseTextOptions = True
        Me.colNote.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colNote.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colNote.Caption = "Note"
        Me.colNote.FieldName = "Note"
        Me.colNote.Name = "colNote"
        Me.colNote.OptionsColumn.FixedWidth = True
        Me.colNote.Visible = True
        Me.colNote.VisibleIndex = 15
        Me.colNote.Width = 80
        '
        'colCumulative
        '
        Me.colCumulative.AppearanceHeader.Options.UseTextOptions = True
        Me.colCumulative.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colCumulative.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colCumulative.Caption = "Cum"
        Me.colCumulative.FieldName = "colCumulative"
        Me.colCumulative.Name = "colCumulative"
        Me.colCumulative.OptionsColumn.AllowShowHide = False
        Me.colCumulative.OptionsColumn.FixedWidth = True
        Me.colCumulative.OptionsColumn.ShowInCustomizationForm = False
        Me.colCumulative.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        '
        'colsPriceFactor
        '
        Me.colsPriceFactor.Caption = "GridColumn1"
        Me.colsPriceFactor.FieldName = "sPriceFactor"
        Me.colsPriceFactor.Name = "colsPriceFactor"
        Me.colsPriceFactor.OptionsColumn.AllowShowHide = False
        Me.colsPriceFactor.OptionsColumn.ShowInCustomizationForm = False
        '
        'colOrderNo
        '
        Me.colOrderNo.Caption = "GridColumn1"
        Me.colOrderNo.FieldName = "OrderNo"
        Me.colOrderNo.Name = "colOrderNo"
        Me.colOrderNo.OptionsColumn.AllowShowHide = False
        Me.colOrderNo.OptionsColumn.ShowInCustomizationForm = False
        '
        'SecType
        '
        Me.SecType.AppearanceHeader.Options.UseTextOptions = True
        Me.SecType.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.SecType.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.SecType.Caption = "Sec.Type"
        Me.SecType.FieldName = "lnkSID"
        Me.SecType.Name = "SecType"
        Me.SecType.OptionsColumn.FixedWidth = True
        Me.SecType.OptionsColumn.ReadOnly = True
        Me.SecType.OptionsFilter.AllowAutoFilter = False
        Me.SecType.OptionsFilter.AllowFilter = False
        '
        'colAmtBal
        '
        Me.colAmtBal.AppearanceHeader.Options.UseTextOptions = True
        Me.colAmtBal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colAmtBal.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colAmtBal.Caption = "Balance"
        Me.colAmtBal.DisplayFormat.FormatString = "n2"
        Me.colAmtBal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAmtBal.FieldName = "AmtBal"
        Me.colAmtBal.Name = "colAmtBal"
        Me.colAmtBal.OptionsColumn.AllowEdit = False
        Me.colAmtBal.OptionsColumn.FixedWidth = True
        Me.colAmtBal.OptionsColumn.ReadOnly = True
        Me.colAmtBal.OptionsColumn.TabStop = False
        '
        'colAvgCost
        '
        Me.colAvgCost.AppearanceHeader.Options.UseTextOptions = True
        Me.colAvgCost.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colAvgCost.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colAvgCost.Caption = "Avg.Cost"
        Me.colAvgCost.DisplayFormat.FormatString = "n2"
        Me.colAvgCost.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAvgCost.FieldName = "AvgCost"
        Me.colAvgCost.Name = "colAvgCost"
        Me.colAvgCost.OptionsColumn.AllowEdit = False
        Me.colAvgCost.OptionsColumn.FixedWidth = True
        Me.colAvgCost.OptionsColumn.ReadOnly = True
        Me.colAvgCost.OptionsColumn.TabStop = False
        '
        'colAmtBalB
        '
        Me.colAmtBalB.AppearanceHeader.Options.UseTextOptions = True
        Me.colAmtBalB.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colAmtBalB.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colAmtBalB.Caption = "Base Balance"
        Me.colAmtBalB.DisplayFormat.FormatString = "n2"
        Me.colAmtBalB.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAmtBalB.FieldName = "AmtBalB"
        Me.colAmtBalB.Name = "colAmtBalB"
        Me.colAmtBalB.OptionsColumn.AllowEdit = False
        Me.colAmtBalB.OptionsColumn.FixedWidth = True
        Me.colAmtBalB.OptionsColumn.ReadOnly = True
        Me.colAmtBalB.OptionsColumn.TabStop = False
        '
        'colAvgCostB
        '
        Me.colAvgCostB.AppearanceHeader.Options.UseTextOptions = True
        Me.colAvgCostB.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colAvgCostB.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colAvgCostB.Caption = "Base Avg.Cost"
        Me.colAvgCostB.DisplayFormat.FormatString = "n2"
        Me.colAvgCostB.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAvgCostB.FieldName = "AvgCostB"
        Me.colAvgCostB.Name = "colAvgCostB"
        Me.colAvgCostB.OptionsColumn.AllowEdit = False
        Me.colAvgCostB.OptionsColumn.FixedWidth = True
        Me.colAvgCostB.OptionsColumn.ReadOnly = True
        Me.colAvgCostB.OptionsColumn.TabStop = False
        '
        'TblTransactionTableAdapter
        '
        Me.TblTransactionTableAdapter.ClearBeforeFill = True
        '
        'imageCollection1
        '
        Me.imageCollection1.ImageStream = CType(resources.GetObject("imageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.imageCollection1.Images.SetKeyName(0, "Kaydet.png")
        Me.imageCollection1.Images.SetKeyName(1, "Projects.png")
        Me.imageCollection1.Images.SetKeyName(2, "Refresh.png")
        Me.imageCollection1.Images.SetKeyName(3, "Remove.png")
        Me.imageCollection1.Images.SetKeyName(4, "Undo.png")
        Me.imageCollection1.Images.SetKeyName(5, "Yeni.png")
        Me.imageCollection1.Images.SetKeyName(6, "stop_24x24.png")
        Me.imageCollection1.Images.SetKeyName(7, "KolonSec.PNG")
        Me.imageCollection1.Images.SetKeyName(8, "History.png")
        Me.imageCollection1.Images.SetKeyName(9, "Print_16x16.png")
        Me.imageCollection1.Images.SetKeyName(10, "RollBack_24x24.png")
        Me.imageCollection1.Images.SetKeyName(11, "Copy_16x16.png")
        Me.imageCollection1.Images.SetKeyName(12, "Excel.jpg")
        Me.imageCollection1.Images.SetKeyName(13, "PDF.png")
        Me.imageCollection1.Images.SetKeyName(14, "html.png")
        Me.imageCollection1.Images.SetKeyName(15, "xml.gif")
        Me.imageCollection1.Images.SetKeyName(16, "Contact.jpg")
        Me.imageCollection1.Images.SetKeyName(17, "Rtf.gif")
        Me.imageCollection1.Images.SetKeyName(18, "txt.gif")
        Me.imageCollection1.Images.SetKeyName(19, "export.gif")
        Me.imageCollection1.Images.SetKeyName(20, "Acc.png")
        Me.imageCollection1.Images.SetKeyName(21, "Stock.png")
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.MaxItemId = 0
        '
        'gpPortfolio
        '
        Me.gpPortfolio.Controls.Add(Me.btnWarn)
        Me.gpPortfolio.Controls.Add(Me.ckhOnOff)
        Me.gpPortfolio.Controls.Add(Me.btnMerge)
        Me.gpPortfolio.Controls.Add(Me.tBaseCur)
        Me.gpPortfolio.Controls.Add(Me.LabelControl26)
        Me.gpPortfolio.Controls.Add(Me.btnDeleteSecurity)
        Me.gpPortfolio.Controls.Add(Me.btnAppendSecurity)
        Me.gpPortfolio.Controls.Add(Me.tPFCur)
        Me.gpPortfolio.Controls.Add(Me.labPFCur)
        Me.gpPortfolio.Controls.Add(Me.Button2)
        Me.gpPortfolio.Controls.Add(Me.Button1)
        Me.gpPortfolio.Controls.Add(Me.btnFilter)
        Me.gpPortfolio.Controls.Add(Me.LabelControl1)
        Me.gpPortfolio.Controls.Add(Me.lnkPFID)
        Me.gpPortfolio.Dock = System.Windows.Forms.DockStyle.Top
        Me.gpPortfolio.Location = New System.Drawing.Point(0, 0)
        Me.gpPortfolio.Name = "gpPortfolio"
        Me.gpPortfolio.ShowCaption = False
        Me.gpPortfolio.Size = New System.Drawing.Size(1034, 33)
        Me.gpPortfolio.TabIndex = 4
        Me.gpPortfolio.Text = "GroupControl1"
        '
        'btnWarn
        '
        Me.btnWarn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnWarn.Image = My.Resources.Resources.warn
        Me.btnWarn.Location = New System.Drawing.Point(788, 6)
        Me.btnWarn.Name = "btnWarn"
        Me.btnWarn.Size = New System.Drawing.Size(24, 23)
        Me.btnWarn.TabIndex = 33
        Me.btnWarn.Text = "Compute All Transactions"
        Me.btnWarn.ToolTip = "Compute All Transactions"
        Me.btnWarn.Visible = False
        '
        'ckhOnOff
        '
        Me.ckhOnOff.Location = New System.Drawing.Point(702, 7)
        Me.ckhOnOff.MenuManager = Me.BarManager1
        Me.ckhOnOff.Name = "ckhOnOff"
        Me.ckhOnOff.Properties.Caption = "Quick Entry"
        Me.ckhOnOff.Size = New System.Drawing.Size(80, 19)
        Me.ckhOnOff.TabIndex = 32
        Me.ckhOnOff.ToolTip = "Shares & Balances not updated"
        '
        'btnMerge
        '
        Me.btnMerge.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMerge.Image = My.Resources.Resources._1340793616_merge
        Me.btnMerge.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnMerge.Location = New System.Drawing.Point(65, 6)
        Me.btnMerge.Name = "btnMerge"
        Me.btnMerge.Size = New System.Drawing.Size(24, 23)
        Me.btnMerge.TabIndex = 31
        Me.btnMerge.ToolTip = "Merger"
        '
        'tBaseCur
        '
        Me.tBaseCur.Location = New System.Drawing.Point(538, 8)
        Me.tBaseCur.Name = "tBaseCur"
        Me.tBaseCur.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.tBaseCur.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.tBaseCur.Properties.Appearance.Options.UseBackColor = True
        Me.tBaseCur.Properties.Appearance.Options.UseForeColor = True
        Me.tBaseCur.Properties.Appearance.Options.UseTextOptions = True
        Me.tBaseCur.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.tBaseCur.Properties.ReadOnly = True
        Me.tBaseCur.Size = New System.Drawing.Size(40, 20)
        Me.tBaseCur.TabIndex = 30
        Me.tBaseCur.TabStop = False
        Me.tBaseCur.ToolTip = "Defined system base currency"
        Me.tBaseCur.ToolTipTitle = "Base Currency"
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(462, 11)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl26.TabIndex = 29
        Me.LabelControl26.Text = "Base Currency"
        '
        'btnDeleteSecurity
        '
        Me.btnDeleteSecurity.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeleteSecurity.Image = My.Resources.Resources._1322679936_list_remove
        Me.btnDeleteSecurity.Location = New System.Drawing.Point(35, 6)
        Me.btnDeleteSecurity.Name = "btnDeleteSecurity"
        Me.btnDeleteSecurity.Size = New System.Drawing.Size(24, 23)
        Me.btnDeleteSecurity.TabIndex = 26
        Me.btnDeleteSecurity.ToolTip = "Delete Transaction"
        '
        'btnAppendSecurity
        '
        Me.btnAppendSecurity.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAppendSecurity.Image = My.Resources.Resources._1322679861_document_new
        Me.btnAppendSecurity.Location = New System.Drawing.Point(5, 6)
        Me.btnAppendSecurity.Name = "btnAppendSecurity"
        Me.btnAppendSecurity.Size = New System.Drawing.Size(24, 23)
        Me.btnAppendSecurity.TabIndex = 25
        Me.btnAppendSecurity.ToolTip = "New Transaction"
        '
        'tPFCur
        '
        Me.tPFCur.Location = New System.Drawing.Point(416, 8)
        Me.tPFCur.MenuManager = Me.BarManager1
        Me.tPFCur.Name = "tPFCur"
        Me.tPFCur.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.tPFCur.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.tPFCur.Properties.Appearance.Options.UseBackColor = True
        Me.tPFCur.Properties.Appearance.Options.UseForeColor = True
        Me.tPFCur.Properties.Appearance.Options.UseTextOptions = True
        Me.tPFCur.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.tPFCur.Properties.ReadOnly = True
        Me.tPFCur.Size = New System.Drawing.Size(40, 20)
        Me.tPFCur.TabIndex = 6
        Me.tPFCur.TabStop = False
        Me.tPFCur.Visible = False
        '
        'labPFCur
        '
        Me.labPFCur.Location = New System.Drawing.Point(323, 10)
        Me.labPFCur.Name = "labPFCur"
        Me.labPFCur.Size = New System.Drawing.Size(87, 13)
        Me.labPFCur.TabIndex = 5
        Me.labPFCur.Text = "Portfolio Currency"
        Me.labPFCur.Visible = False
        '
        'Button2
        '
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Image = My.Resources.Resources._1305991063_arrow_large_down
        Me.Button2.Location = New System.Drawing.Point(279, 6)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(23, 23)
        Me.Button2.TabIndex = 4
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Image = My.Resources.Resources._1305991050_arrow_large_up
        Me.Button1.Location = New System.Drawing.Point(254, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(23, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnFilter
        '
        Me.btnFilter.Image = CType(resources.GetObject("btnFilter.Image"), System.Drawing.Image)
        Me.btnFilter.Location = New System.Drawing.Point(645, 6)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(29, 23)
        Me.btnFilter.TabIndex = 2
        Me.btnFilter.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(102, 10)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Portfolio"
        '
        'lnkPFID
        '
        Me.lnkPFID.Location = New System.Drawing.Point(148, 7)
        Me.lnkPFID.MenuManager = Me.BarManager1
        Me.lnkPFID.Name = "lnkPFID"
        Me.lnkPFID.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.lnkPFID.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.lnkPFID.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.lnkPFID.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.lnkPFID.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lnkPFID.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.lnkPFID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.lnkPFID.Properties.NullText = ""
        Me.lnkPFID.Size = New System.Drawing.Size(100, 20)
        Me.lnkPFID.TabIndex = 0
        '
        'fTransaction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1034, 448)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.gpPortfolio)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "fTransaction"
        Me.ShowIcon = False
        Me.Text = "Transactions"
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblTransactionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsTransaction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpPortfolio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpPortfolio.ResumeLayout(False)
        Me.gpPortfolio.PerformLayout()
        CType(Me.ckhOnOff.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tBaseCur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tPFCur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lnkPFID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
