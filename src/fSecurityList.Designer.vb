Partial Class fSecurityList
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fSecurityList))
        Me.grd = New DevExpress.XtraGrid.GridControl()
        Me.TblSecurityBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsSecurity = New QUAMENO.dsSecurity()
        Me.gv = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colSID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collnkTypeID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collnkSectorID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collnkSizeID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collnkStyleID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collnkRegID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPriceStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repST = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.imageCollection2 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.colSymbol = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAlert = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repAlert = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.imageCollection3 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collnkSourceID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLocation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repBtnLocation = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collnkCurrencyID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLastUpdate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescriptionM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescriptionY = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colExpirationDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFixPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInterest = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLastPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMS_Close = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMS_Date = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMS_ForVal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMS_High = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMS_Low = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMS_Open = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMS_Periodicity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMS_Volume = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPaymentDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPriceFactor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSymbolM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTargetPrice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_52WeekHigh = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_52WeekLow = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_Ask = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_AvgVolume = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_Bid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_BidSize = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_BookValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_Change = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_ChangeP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_Dividend = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_EBITDA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_EPS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_EPSEstCurYear = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_EPSEstNextYear = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_Exchange = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_LastTrade = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_LastTradeSize = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_MktCap = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_Open = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_OpenInterest = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_PEGRatio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_PERatio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_PrevClose = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_Price = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_PriceSales = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_QuoteCurrency = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_ShortRatio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_TodaysHigh = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_TodaysLow = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_TrgPrice1yr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_Updated = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_Volume = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_Yield = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLastUpdateSrc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSymbolY = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGr = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repGr = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.imageCollection4 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.imageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.TblSecurityTableAdapter = New QUAMENO.dsSecurityTableAdapters.tblSecurityTableAdapter()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.cUpdate = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.pDate = New DevExpress.XtraEditors.DateEdit()
        Me.labDate = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.btnDeleteSecurity = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAppendSecurity = New DevExpress.XtraEditors.SimpleButton()
        Me.MetastockUpdate = New DevExpress.XtraEditors.SimpleButton()
        Me.pStop = New DevExpress.XtraEditors.PictureEdit()
        Me.pStart = New DevExpress.XtraEditors.PictureEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblSecurityBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsSecurity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imageCollection2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repAlert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imageCollection3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repBtnLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repGr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imageCollection4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cUpdate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.pStop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grd
        '
        Me.grd.DataSource = Me.TblSecurityBindingSource
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Location = New System.Drawing.Point(0, 33)
        Me.grd.MainView = Me.gv
        Me.grd.Name = "grd"
        Me.grd.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repBtnLocation, Me.repST, Me.repAlert, Me.repGr})
        Me.grd.Size = New System.Drawing.Size(1014, 397)
        Me.grd.TabIndex = 0
        Me.grd.ToolTipController = Me.ToolTipController1
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gv})
        '
        'TblSecurityBindingSource
        '
        Me.TblSecurityBindingSource.DataMember = "tblSecurity"
        Me.TblSecurityBindingSource.DataSource = Me.DsSecurity
        '
        'DsSecurity
        '
        Me.DsSecurity.DataSetName = "dsSecurity"
        Me.DsSecurity.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'gv
        '
        Me.gv.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSID, Me.collnkTypeID, Me.collnkSectorID, Me.collnkSizeID, Me.collnkStyleID, Me.collnkRegID, Me.colPriceStatus, Me.colSymbol, Me.colAlert, Me.colDescription, Me.collnkSourceID, Me.colLocation, Me.colPrice, Me.collnkCurrencyID, Me.colNote, Me.colLastUpdate, Me.colDescriptionM, Me.colDescriptionY, Me.colExpirationDate, Me.colFixPrice, Me.colInterest, Me.colLastPrice, Me.colMS_Close, Me.colMS_Date, Me.colMS_ForVal, Me.colMS_High, Me.colMS_Low, Me.colMS_Open, Me.colMS_Periodicity, Me.colMS_Volume, Me.colPaymentDate, Me.colPriceFactor, Me.colSymbolM, Me.colTargetPrice, Me.colY_52WeekHigh, Me.colY_52WeekLow, Me.colY_Ask, Me.colY_AvgVolume, Me.colY_Bid, Me.colY_BidSize, Me.colY_BookValue, Me.colY_Change, Me.colY_ChangeP, Me.colY_Dividend, Me.colY_EBITDA, Me.colY_EPS, Me.colY_EPSEstCurYear, Me.colY_EPSEstNextYear, Me.colY_Exchange, Me.colY_LastTrade, Me.colY_LastTradeSize, Me.colY_MktCap, Me.colY_Open, Me.colY_OpenInterest, Me.colY_PEGRatio, Me.colY_PERatio, Me.colY_PrevClose, Me.colY_Price, Me.colY_PriceSales, Me.colY_QuoteCurrency, Me.colY_ShortRatio, Me.colY_TodaysHigh, Me.colY_TodaysLow, Me.colY_TrgPrice1yr, Me.colY_Updated, Me.colY_Volume, Me.colY_Yield, Me.colLastUpdateSrc, Me.colSymbolY, Me.colGr})
        Me.gv.GridControl = Me.grd
        Me.gv.Name = "gv"
        Me.gv.OptionsNavigation.AutoFocusNewRow = True
        Me.gv.OptionsSelection.MultiSelect = True
        Me.gv.OptionsView.ColumnAutoWidth = False
        '
        'colSID
        '
        Me.colSID.AppearanceHeader.Options.UseTextOptions = True
        Me.colSID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSID.FieldName = "SID"
        Me.colSID.Name = "colSID"
        Me.colSID.OptionsColumn.AllowShowHide = False
        Me.colSID.OptionsColumn.FixedWidth = True
        Me.colSID.OptionsColumn.ShowInCustomizationForm = False
        '
        'collnkTypeID
        '
        Me.collnkTypeID.AppearanceHeader.Options.UseTextOptions = True
        Me.collnkTypeID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.collnkTypeID.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.collnkTypeID.Caption = "Type"
        Me.collnkTypeID.FieldName = "lnkTypeID"
        Me.collnkTypeID.Name = "collnkTypeID"
        Me.collnkTypeID.OptionsColumn.FixedWidth = True
        Me.collnkTypeID.Visible = True
        Me.collnkTypeID.VisibleIndex = 0
        '
        'collnkSectorID
        '
        Me.collnkSectorID.AppearanceHeader.Options.UseTextOptions = True
        Me.collnkSectorID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.collnkSectorID.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.collnkSectorID.Caption = "Sector"
        Me.collnkSectorID.FieldName = "lnkSectorID"
        Me.collnkSectorID.Name = "collnkSectorID"
        Me.collnkSectorID.OptionsColumn.FixedWidth = True
        Me.collnkSectorID.Visible = True
        Me.collnkSectorID.VisibleIndex = 1
        Me.collnkSectorID.Width = 70
        '
        'collnkSizeID
        '
        Me.collnkSizeID.AppearanceHeader.Options.UseTextOptions = True
        Me.collnkSizeID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.collnkSizeID.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.collnkSizeID.Caption = "Size"
        Me.collnkSizeID.FieldName = "lnkSizeID"
        Me.collnkSizeID.Name = "collnkSizeID"
        Me.collnkSizeID.OptionsColumn.FixedWidth = True
        Me.collnkSizeID.Visible = True
        Me.collnkSizeID.VisibleIndex = 2
        Me.collnkSizeID.Width = 50
        '
        'collnkStyleID
        '
        Me.collnkStyleID.AppearanceHeader.Options.UseTextOptions = True
        Me.collnkStyleID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.collnkStyleID.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.collnkStyleID.Caption = "Style"
        Me.collnkStyleID.FieldName = "lnkStyleID"
        Me.collnkStyleID.Name = "collnkStyleID"
        Me.collnkStyleID.OptionsColumn.FixedWidth = True
        Me.collnkStyleID.Visible = True
        Me.collnkStyleID.VisibleIndex = 3
        Me.collnkStyleID.Width = 55
        '
        'collnkRegID
        '
        Me.collnkRegID.AppearanceHeader.Options.UseTextOptions = True
        Me.collnkRegID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.collnkRegID.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.collnkRegID.Caption = "Region"
        Me.collnkRegID.FieldName = "lnkRegID"
        Me.collnkRegID.Name = "collnkRegID"
        Me.collnkRegID.OptionsColumn.FixedWidth = True
        Me.collnkRegID.Visible = True
        Me.collnkRegID.VisibleIndex = 4
        Me.collnkRegID.Width = 55
        '
        'colPriceStatus
        '
        Me.colPriceStatus.AppearanceHeader.Options.UseTextOptions = True
        Me.colPriceStatus.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colPriceStatus.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colPriceStatus.Caption = "Status"
        Me.colPriceStatus.ColumnEdit = Me.repST
        Me.colPriceStatus.FieldName = "PriceStatus"
        Me.colPriceStatus.Name = "colPriceStatus"
        Me.colPriceStatus.OptionsColumn.AllowMove = False
        Me.colPriceStatus.OptionsColumn.AllowShowHide = False
        Me.colPriceStatus.OptionsColumn.AllowSize = False
        Me.colPriceStatus.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colPriceStatus.OptionsColumn.FixedWidth = True
        Me.colPriceStatus.OptionsColumn.ShowCaption = False
        Me.colPriceStatus.Visible = True
        Me.colPriceStatus.VisibleIndex = 5
        Me.colPriceStatus.Width = 20
        '
        'repST
        '
        Me.repST.AutoHeight = False
        Me.repST.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repST.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.repST.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("No Changes", 0, 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Up", 1, 2), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Down", 2, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Location Error", 3, 3)})
        Me.repST.LargeImages = Me.imageCollection2
        Me.repST.Name = "repST"
        Me.repST.SmallImages = Me.imageCollection2
        '
        'imageCollection2
        '
        Me.imageCollection2.ImageSize = New System.Drawing.Size(13, 11)
        Me.imageCollection2.ImageStream = CType(resources.GetObject("imageCollection2.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.imageCollection2.Images.SetKeyName(0, "ArwDwnRed16.png")
        Me.imageCollection2.Images.SetKeyName(1, "sabit.gif")
        Me.imageCollection2.Images.SetKeyName(2, "ArwUpGreen16.png")
        Me.imageCollection2.Images.SetKeyName(3, "WrngRed16.png")
        '
        'colSymbol
        '
        Me.colSymbol.AppearanceHeader.Options.UseTextOptions = True
        Me.colSymbol.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colSymbol.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colSymbol.Caption = "Symbol"
        Me.colSymbol.FieldName = "Symbol"
        Me.colSymbol.Name = "colSymbol"
        Me.colSymbol.OptionsColumn.AllowMove = False
        Me.colSymbol.OptionsColumn.AllowShowHide = False
        Me.colSymbol.OptionsColumn.FixedWidth = True
        Me.colSymbol.Visible = True
        Me.colSymbol.VisibleIndex = 6
        Me.colSymbol.Width = 70
        '
        'colAlert
        '
        Me.colAlert.AppearanceHeader.Options.UseTextOptions = True
        Me.colAlert.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colAlert.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colAlert.Caption = "Alert"
        Me.colAlert.ColumnEdit = Me.repAlert
        Me.colAlert.FieldName = "AlertH"
        Me.colAlert.Name = "colAlert"
        Me.colAlert.OptionsColumn.AllowMove = False
        Me.colAlert.OptionsColumn.AllowShowHide = False
        Me.colAlert.OptionsColumn.AllowSize = False
        Me.colAlert.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colAlert.OptionsColumn.FixedWidth = True
        Me.colAlert.OptionsColumn.ShowCaption = False
        Me.colAlert.Visible = True
        Me.colAlert.VisibleIndex = 7
        Me.colAlert.Width = 23
        '
        'repAlert
        '
        Me.repAlert.AutoHeight = False
        Me.repAlert.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repAlert.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 1, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 2, 1)})
        Me.repAlert.LargeImages = Me.imageCollection3
        Me.repAlert.Name = "repAlert"
        Me.repAlert.SmallImages = Me.imageCollection3
        '
        'imageCollection3
        '
        Me.imageCollection3.ImageStream = CType(resources.GetObject("imageCollection3.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.imageCollection3.Images.SetKeyName(0, "BellBlack16.png")
        Me.imageCollection3.Images.SetKeyName(1, "BellRed16.png")
        '
        'colDescription
        '
        Me.colDescription.AppearanceHeader.Options.UseTextOptions = True
        Me.colDescription.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colDescription.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colDescription.Caption = "Description"
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.OptionsColumn.FixedWidth = True
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 8
        Me.colDescription.Width = 120
        '
        'collnkSourceID
        '
        Me.collnkSourceID.AppearanceHeader.Options.UseTextOptions = True
        Me.collnkSourceID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.collnkSourceID.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.collnkSourceID.Caption = "Source"
        Me.collnkSourceID.FieldName = "lnkSourceID"
        Me.collnkSourceID.Name = "collnkSourceID"
        Me.collnkSourceID.OptionsColumn.FixedWidth = True
        Me.collnkSourceID.Visible = True
        Me.collnkSourceID.VisibleIndex = 9
        Me.collnkSourceID.Width = 80
        '
        'colLocation
        '
        Me.colLocation.AppearanceHeader.Options.UseTextOptions = True
        Me.colLocation.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colLocation.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colLocation.Caption = "MetaStock Location"
        Me.colLocation.ColumnEdit = Me.repBtnLocation
        Me.colLocation.FieldName = "Location"
        Me.colLocation.Name = "colLocation"
        Me.colLocation.OptionsColumn.FixedWidth = True
        Me.colLocation.Visible = True
        Me.colLocation.VisibleIndex = 10
        Me.colLocation.Width = 150
        '
        'repBtnLocation
        '
        Me.repBtnLocation.AutoHeight = False
        Me.repBtnLocation.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.repBtnLocation.Name = "repBtnLocation"
        Me.repBtnLocation.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'colPrice
        '
        Me.colPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.colPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colPrice.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colPrice.Caption = "Price"
        Me.colPrice.DisplayFormat.FormatString = "n4"
        Me.colPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPrice.FieldName = "Price"
        Me.colPrice.Name = "colPrice"
        Me.colPrice.OptionsColumn.FixedWidth = True
        Me.colPrice.Visible = True
        Me.colPrice.VisibleIndex = 11
        '
        'collnkCurrencyID
        '
        Me.collnkCurrencyID.AppearanceHeader.Options.UseTextOptions = True
        Me.collnkCurrencyID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.collnkCurrencyID.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.collnkCurrencyID.Caption = "Currency"
        Me.collnkCurrencyID.FieldName = "lnkCurrencyID"
        Me.collnkCurrencyID.Name = "collnkCurrencyID"
        Me.collnkCurrencyID.OptionsColumn.FixedWidth = True
        Me.collnkCurrencyID.Visible = True
        Me.collnkCurrencyID.VisibleIndex = 12
        Me.collnkCurrencyID.Width = 50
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
        Me.colNote.VisibleIndex = 13
        Me.colNote.Width = 80
        '
        'colLastUpdate
        '
        Me.colLastUpdate.AppearanceHeader.Options.UseTextOptions = True
        Me.colLastUpdate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colLastUpdate.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colLastUpdate.FieldName = "LastUpdate"
        Me.colLastUpdate.Name = "colLastUpdate"
        Me.colLastUpdate.OptionsColumn.FixedWidth = True
        Me.colLastUpdate.Width = 95
        '
        'colDescriptionM
        '
        Me.colDescriptionM.AppearanceHeader.Options.UseTextOptions = True
        Me.colDescriptionM.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colDescriptionM.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colDescriptionM.Caption = "MStk.Descr."
        Me.colDescriptionM.FieldName = "DescriptionM"
        Me.colDescriptionM.Name = "colDescriptionM"
        Me.colDescriptionM.OptionsColumn.FixedWidth = True
        Me.colDescriptionM.OptionsColumn.ReadOnly = True
        '
        'colDescriptionY
        '
        Me.colDescriptionY.AppearanceHeader.Options.UseTextOptions = True
        Me.colDescriptionY.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colDescriptionY.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colDescriptionY.Caption = "Yh.Descr."
        Me.colDescriptionY.FieldName = "DescriptionY"
        Me.colDescriptionY.Name = "colDescriptionY"
        Me.colDescriptionY.OptionsColumn.FixedWidth = True
        Me.colDescriptionY.OptionsColumn.ReadOnly = True
        '
        'colExpirationDate
        '
        Me.colExpirationDate.AppearanceHeader.Options.UseTextOptions = True
        Me.colExpirationDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colExpirationDate.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colExpirationDate.Caption = "Expiration Date"
        Me.colExpirationDate.FieldName = "ExpirationDate"
        Me.colExpirationDate.Name = "colExpirationDate"
        Me.colExpirationDate.OptionsColumn.FixedWidth = True
        Me.colExpirationDate.OptionsColumn.ReadOnly = True
        '
        'colFixPrice
        '
        Me.colFixPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.colFixPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colFixPrice.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colFixPrice.Caption = "Fix Price"
        Me.colFixPrice.FieldName = "FixPrice"
        Me.colFixPrice.Name = "colFixPrice"
        Me.colFixPrice.OptionsColumn.FixedWidth = True
        Me.colFixPrice.OptionsColumn.ReadOnly = True
        '
        'colInterest
        '
        Me.colInterest.AppearanceHeader.Options.UseTextOptions = True
        Me.colInterest.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colInterest.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colInterest.Caption = "Interest"
        Me.colInterest.FieldName = "Interest"
        Me.colInterest.Name = "colInterest"
        Me.colInterest.OptionsColumn.FixedWidth = True
        Me.colInterest.OptionsColumn.ReadOnly = True
        '
        'colLastPrice
        '
        Me.colLastPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.colLastPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colLastPrice.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colLastPrice.Caption = "Last Price"
        Me.colLastPrice.FieldName = "LastPrice"
        Me.colLastPrice.Name = "colLastPrice"
        Me.colLastPrice.OptionsColumn.FixedWidth = True
        Me.colLastPrice.OptionsColumn.ReadOnly = True
        '
        'colMS_Close
        '
        Me.colMS_Close.AppearanceHeader.Options.UseTextOptions = True
        Me.colMS_Close.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colMS_Close.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colMS_Close.Caption = "MStk.Close"
        Me.colMS_Close.FieldName = "MS_Close"
        Me.colMS_Close.Name = "colMS_Close"
        Me.colMS_Close.OptionsColumn.FixedWidth = True
        Me.colMS_Close.OptionsColumn.ReadOnly = True
        '
        'colMS_Date
        '
        Me.colMS_Date.AppearanceHeader.Options.UseTextOptions = True
        Me.colMS_Date.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colMS_Date.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colMS_Date.Caption = "MStk.Date"
        Me.colMS_Date.FieldName = "MS_Date"
        Me.colMS_Date.Name = "colMS_Date"
        Me.colMS_Date.OptionsColumn.FixedWidth = True
        Me.colMS_Date.OptionsColumn.ReadOnly = True
        '
        'colMS_ForVal
        '
        Me.colMS_ForVal.AppearanceHeader.Options.UseTextOptions = True
        Me.colMS_ForVal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colMS_ForVal.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colMS_ForVal.Caption = "MStk.For Val"
        Me.colMS_ForVal.FieldName = "MS_ForVal"
        Me.colMS_ForVal.Name = "colMS_ForVal"
        Me.colMS_ForVal.OptionsColumn.FixedWidth = True
        Me.colMS_ForVal.OptionsColumn.ReadOnly = True
        '
        'colMS_High
        '
        Me.colMS_High.AppearanceHeader.Options.UseTextOptions = True
        Me.colMS_High.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colMS_High.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colMS_High.Caption = "MStk.High"
        Me.colMS_High.FieldName = "MS_High"
        Me.colMS_High.Name = "colMS_High"
        Me.colMS_High.OptionsColumn.FixedWidth = True
        Me.colMS_High.OptionsColumn.ReadOnly = True
        '
        'colMS_Low
        '
        Me.colMS_Low.AppearanceHeader.Options.UseTextOptions = True
        Me.colMS_Low.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colMS_Low.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colMS_Low.Caption = "MStk.Low"
        Me.colMS_Low.FieldName = "MS_Low"
        Me.colMS_Low.Name = "colMS_Low"
        Me.colMS_Low.OptionsColumn.FixedWidth = True
        Me.colMS_Low.OptionsColumn.ReadOnly = True
        '
        'colMS_Open
        '
        Me.colMS_Open.AppearanceHeader.Options.UseTextOptions = True
        Me.colMS_Open.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colMS_Open.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colMS_Open.Caption = "MStk.Open"
        Me.colMS_Open.FieldName = "MS_Open"
        Me.colMS_Open.Name = "colMS_Open"
        Me.colMS_Open.OptionsColumn.FixedWidth = True
        Me.colMS_Open.OptionsColumn.ReadOnly = True
        '
        'colMS_Periodicity
        '
        Me.colMS_Periodicity.AppearanceHeader.Options.UseTextOptions = True
        Me.colMS_Periodicity.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colMS_Periodicity.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colMS_Periodicity.Caption = "MStk.Periodicity"
        Me.colMS_Periodicity.FieldName = "MS_Periodicity"
        Me.colMS_Periodicity.Name = "colMS_Periodicity"
        Me.colMS_Periodicity.OptionsColumn.FixedWidth = True
        Me.colMS_Periodicity.OptionsColumn.ReadOnly = True
        '
        'colMS_Volume
        '
        Me.colMS_Volume.AppearanceHeader.Options.UseTextOptions = True
        Me.colMS_Volume.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colMS_Volume.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colMS_Volume.Caption = "MStk.Volume"
        Me.colMS_Volume.FieldName = "MS_Volume"
        Me.colMS_Volume.Name = "colMS_Volume"
        Me.colMS_Volume.OptionsColumn.FixedWidth = True
        Me.colMS_Volume.OptionsColumn.ReadOnly = True
        '
        'colPaymentDate
        '
        Me.colPaymentDate.AppearanceHeader.Options.UseTextOptions = True
        Me.colPaymentDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colPaymentDate.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colPaymentDate.Caption = "Payment Date"
        Me.colPaymentDate.FieldName = "PaymentDate"
        Me.colPaymentDate.Name = "colPaymentDate"
        Me.colPaymentDate.OptionsColumn.FixedWidth = True
        Me.colPaymentDate.OptionsColumn.ReadOnly = True
        '
        'colPriceFactor
        '
        Me.colPriceFactor.AppearanceHeader.Options.UseTextOptions = True
        Me.colPriceFactor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colPriceFactor.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colPriceFactor.Caption = "Price Factor"
        Me.colPriceFactor.FieldName = "PriceFactor"
        Me.colPriceFactor.Name = "colPriceFactor"
        Me.colPriceFactor.OptionsColumn.FixedWidth = True
        Me.colPriceFactor.OptionsColumn.ReadOnly = True
        '
        'colSymbolM
        '
        Me.colSymbolM.AppearanceHeader.Options.UseTextOptions = True
        Me.colSymbolM.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colSymbolM.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colSymbolM.Caption = "MStk.Symbol"
        Me.colSymbolM.FieldName = "SymbolM"
        Me.colSymbolM.Name = "colSymbolM"
        Me.colSymbolM.OptionsColumn.FixedWidth = True
        Me.colSymbolM.OptionsColumn.ReadOnly = True
        '
        'colTargetPrice
        '
        Me.colTargetPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.colTargetPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colTargetPrice.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colTargetPrice.Caption = "Target Price"
        Me.colTargetPrice.FieldName = "TargetPrice"
        Me.colTargetPrice.Name = "colTargetPrice"
        Me.colTargetPrice.OptionsColumn.FixedWidth = True
        Me.colTargetPrice.OptionsColumn.ReadOnly = True
        '
        'colY_52WeekHigh
        '
        Me.colY_52WeekHigh.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_52WeekHigh.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_52WeekHigh.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_52WeekHigh.Caption = "Yh.52W High"
        Me.colY_52WeekHigh.FieldName = "Y_52WeekHigh"
        Me.colY_52WeekHigh.Name = "colY_52WeekHigh"
        Me.colY_52WeekHigh.OptionsColumn.FixedWidth = True
        Me.colY_52WeekHigh.OptionsColumn.ReadOnly = True
        '
        'colY_52WeekLow
        '
        Me.colY_52WeekLow.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_52WeekLow.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_52WeekLow.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_52WeekLow.Caption = "Yh.52W Low"
        Me.colY_52WeekLow.FieldName = "Y_52WeekLow"
        Me.colY_52WeekLow.Name = "colY_52WeekLow"
        Me.colY_52WeekLow.OptionsColumn.FixedWidth = True
        Me.colY_52WeekLow.OptionsColumn.ReadOnly = True
        '
        'colY_Ask
        '
        Me.colY_Ask.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_Ask.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_Ask.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_Ask.Caption = "Yh.Ask"
        Me.colY_Ask.FieldName = "Y_Ask"
        Me.colY_Ask.Name = "colY_Ask"
        Me.colY_Ask.OptionsColumn.FixedWidth = True
        Me.colY_Ask.OptionsColumn.ReadOnly = True
        '
        'colY_AvgVolume
        '
        Me.colY_AvgVolume.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_AvgVolume.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_AvgVolume.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_AvgVolume.Caption = "Yh.Avg.Volume"
        Me.colY_AvgVolume.FieldName = "Y_AvgVolume"
        Me.colY_AvgVolume.Name = "colY_AvgVolume"
        Me.colY_AvgVolume.OptionsColumn.FixedWidth = True
        Me.colY_AvgVolume.OptionsColumn.ReadOnly = True
        '
        'colY_Bid
        '
        Me.colY_Bid.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_Bid.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_Bid.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_Bid.Caption = "Yh.Bid"
        Me.colY_Bid.FieldName = "Y_Bid"
        Me.colY_Bid.Name = "colY_Bid"
        Me.colY_Bid.OptionsColumn.FixedWidth = True
        Me.colY_Bid.OptionsColumn.ReadOnly = True
        '
        'colY_BidSize
        '
        Me.colY_BidSize.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_BidSize.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_BidSize.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_BidSize.Caption = "Yh.Bid Size"
        Me.colY_BidSize.FieldName = "Y_BidSize"
        Me.colY_BidSize.Name = "colY_BidSize"
        Me.colY_BidSize.OptionsColumn.FixedWidth = True
        Me.colY_BidSize.OptionsColumn.ReadOnly = True
        '
        'colY_BookValue
        '
        Me.colY_BookValue.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_BookValue.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_BookValue.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_BookValue.Caption = "Yh.Book Value"
        Me.colY_BookValue.FieldName = "Y_BookValue"
        Me.colY_BookValue.Name = "colY_BookValue"
        Me.colY_BookValue.OptionsColumn.FixedWidth = True
        Me.colY_BookValue.OptionsColumn.ReadOnly = True
        '
        'colY_Change
        '
        Me.colY_Change.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_Change.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_Change.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_Change.Caption = "Yh.Change"
        Me.colY_Change.FieldName = "Y_Change"
        Me.colY_Change.Name = "colY_Change"
        Me.colY_Change.OptionsColumn.FixedWidth = True
        Me.colY_Change.OptionsColumn.ReadOnly = True
        '
        'colY_ChangeP
        '
        Me.colY_ChangeP.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_ChangeP.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_ChangeP.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_ChangeP.Caption = "Yh.Change%"
        Me.colY_ChangeP.FieldName = "Y_ChangeP"
        Me.colY_ChangeP.Name = "colY_ChangeP"
        Me.colY_ChangeP.OptionsColumn.FixedWidth = True
        Me.colY_ChangeP.OptionsColumn.ReadOnly = True
        '
        'colY_Dividend
        '
        Me.colY_Dividend.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_Dividend.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_Dividend.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_Dividend.Caption = "Yh.Dividend"
        Me.colY_Dividend.FieldName = "Y_Dividend"
        Me.colY_Dividend.Name = "colY_Dividend"
        Me.colY_Dividend.OptionsColumn.FixedWidth = True
        Me.colY_Dividend.OptionsColumn.ReadOnly = True
        '
        'colY_EBITDA
        '
        Me.colY_EBITDA.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_EBITDA.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_EBITDA.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_EBITDA.Caption = "Yh.EBITDA"
        Me.colY_EBITDA.FieldName = "Y_EBITDA"
        Me.colY_EBITDA.Name = "colY_EBITDA"
        Me.colY_EBITDA.OptionsColumn.FixedWidth = True
        Me.colY_EBITDA.OptionsColumn.ReadOnly = True
        '
        'colY_EPS
        '
        Me.colY_EPS.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_EPS.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_EPS.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_EPS.Caption = "Yh.EPS"
        Me.colY_EPS.FieldName = "Y_EPS"
        Me.colY_EPS.Name = "colY_EPS"
        Me.colY_EPS.OptionsColumn.FixedWidth = True
        Me.colY_EPS.OptionsColumn.ReadOnly = True
        '
        'colY_EPSEstCurYear
        '
        Me.colY_EPSEstCurYear.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_EPSEstCurYear.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_EPSEstCurYear.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_EPSEstCurYear.Caption = "Yh.EPSEstCurYear"
        Me.colY_EPSEstCurYear.FieldName = "Y_EPSEstCurYear"
        Me.colY_EPSEstCurYear.Name = "colY_EPSEstCurYear"
        Me.colY_EPSEstCurYear.OptionsColumn.FixedWidth = True
        Me.colY_EPSEstCurYear.OptionsColumn.ReadOnly = True
        '
        'colY_EPSEstNextYear
        '
        Me.colY_EPSEstNextYear.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_EPSEstNextYear.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_EPSEstNextYear.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_EPSEstNextYear.Caption = "Yh.EPSEstNextYear"
        Me.colY_EPSEstNextYear.FieldName = "Y_EPSEstNextYear"
        Me.colY_EPSEstNextYear.Name = "colY_EPSEstNextYear"
        Me.colY_EPSEstNextYear.OptionsColumn.FixedWidth = True
        Me.colY_EPSEstNextYear.OptionsColumn.ReadOnly = True
        '
        'colY_Exchange
        '
        Me.colY_Exchange.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_Exchange.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_Exchange.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_Exchange.Caption = "Yh.Exchange"
        Me.colY_Exchange.FieldName = "Y_Exchange"
        Me.colY_Exchange.Name = "colY_Exchange"
        Me.colY_Exchange.OptionsColumn.FixedWidth = True
        Me.colY_Exchange.OptionsColumn.ReadOnly = True
        '
        'colY_LastTrade
        '
        Me.colY_LastTrade.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_LastTrade.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_LastTrade.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_LastTrade.Caption = "Yh.LastTrade"
        Me.colY_LastTrade.FieldName = "Y_LastTrade"
        Me.colY_LastTrade.Name = "colY_LastTrade"
        Me.colY_LastTrade.OptionsColumn.FixedWidth = True
        Me.colY_LastTrade.OptionsColumn.ReadOnly = True
        '
        'colY_LastTradeSize
        '
        Me.colY_LastTradeSize.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_LastTradeSize.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_LastTradeSize.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_LastTradeSize.Caption = "Yh.LastTradeSize"
        Me.colY_LastTradeSize.FieldName = "Y_LastTradeSize"
        Me.colY_LastTradeSize.Name = "colY_LastTradeSize"
        Me.colY_LastTradeSize.OptionsColumn.FixedWidth = True
        Me.colY_LastTradeSize.OptionsColumn.ReadOnly = True
        '
        'colY_MktCap
        '
        Me.colY_MktCap.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_MktCap.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_MktCap.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_MktCap.Caption = "Yh.Mkt.Cap."
        Me.colY_MktCap.FieldName = "Y_MktCap"
        Me.colY_MktCap.Name = "colY_MktCap"
        Me.colY_MktCap.OptionsColumn.FixedWidth = True
        Me.colY_MktCap.OptionsColumn.ReadOnly = True
        '
        'colY_Open
        '
        Me.colY_Open.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_Open.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_Open.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_Open.Caption = "Yh.Open"
        Me.colY_Open.FieldName = "Y_Open"
        Me.colY_Open.Name = "colY_Open"
        Me.colY_Open.OptionsColumn.FixedWidth = True
        Me.colY_Open.OptionsColumn.ReadOnly = True
        '
        'colY_OpenInterest
        '
        Me.colY_OpenInterest.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_OpenInterest.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_OpenInterest.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_OpenInterest.Caption = "Yh.OpenInterest"
        Me.colY_OpenInterest.FieldName = "Y_OpenInterest"
        Me.colY_OpenInterest.Name = "colY_OpenInterest"
        Me.colY_OpenInterest.OptionsColumn.FixedWidth = True
        Me.colY_OpenInterest.OptionsColumn.ReadOnly = True
        '
        'colY_PEGRatio
        '
        Me.colY_PEGRatio.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_PEGRatio.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_PEGRatio.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_PEGRatio.Caption = "Yh.PEGRatio"
        Me.colY_PEGRatio.FieldName = "Y_PEGRatio"
        Me.colY_PEGRatio.Name = "colY_PEGRatio"
        Me.colY_PEGRatio.OptionsColumn.FixedWidth = True
        Me.colY_PEGRatio.OptionsColumn.ReadOnly = True
        '
        'colY_PERatio
        '
        Me.colY_PERatio.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_PERatio.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_PERatio.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_PERatio.Caption = "Yh.PERatio"
        Me.colY_PERatio.FieldName = "Y_PERatio"
        Me.colY_PERatio.Name = "colY_PERatio"
        Me.colY_PERatio.OptionsColumn.FixedWidth = True
        Me.colY_PERatio.OptionsColumn.ReadOnly = True
        '
        'colY_PrevClose
        '
        Me.colY_PrevClose.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_PrevClose.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_PrevClose.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_PrevClose.Caption = "Yh.PrevClose"
        Me.colY_PrevClose.FieldName = "Y_PrevClose"
        Me.colY_PrevClose.Name = "colY_PrevClose"
        Me.colY_PrevClose.OptionsColumn.FixedWidth = True
        Me.colY_PrevClose.OptionsColumn.ReadOnly = True
        '
        'colY_Price
        '
        Me.colY_Price.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_Price.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_Price.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_Price.Caption = "Yh.Price"
        Me.colY_Price.FieldName = "Y_Price"
        Me.colY_Price.Name = "colY_Price"
        Me.colY_Price.OptionsColumn.FixedWidth = True
        Me.colY_Price.OptionsColumn.ReadOnly = True
        '
        'colY_PriceSales
        '
        Me.colY_PriceSales.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_PriceSales.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_PriceSales.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_PriceSales.Caption = "Yh.PriceSales"
        Me.colY_PriceSales.FieldName = "Y_PriceSales"
        Me.colY_PriceSales.Name = "colY_PriceSales"
        Me.colY_PriceSales.OptionsColumn.FixedWidth = True
        Me.colY_PriceSales.OptionsColumn.ReadOnly = True
        '
        'colY_QuoteCurrency
        '
        Me.colY_QuoteCurrency.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_QuoteCurrency.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_QuoteCurrency.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_QuoteCurrency.Caption = "Yh.QuoteCurrency"
        Me.colY_QuoteCurrency.FieldName = "Y_QuoteCurrency"
        Me.colY_QuoteCurrency.Name = "colY_QuoteCurrency"
        Me.colY_QuoteCurrency.OptionsColumn.FixedWidth = True
        Me.colY_QuoteCurrency.OptionsColumn.ReadOnly = True
        '
        'colY_ShortRatio
        '
        Me.colY_ShortRatio.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_ShortRatio.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_ShortRatio.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_ShortRatio.Caption = "Yh.ShortRatio"
        Me.colY_ShortRatio.FieldName = "Y_ShortRatio"
        Me.colY_ShortRatio.Name = "colY_ShortRatio"
        Me.colY_ShortRatio.OptionsColumn.FixedWidth = True
        Me.colY_ShortRatio.OptionsColumn.ReadOnly = True
        '
        'colY_TodaysHigh
        '
        Me.colY_TodaysHigh.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_TodaysHigh.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_TodaysHigh.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_TodaysHigh.Caption = "Yh.TodaysHigh"
        Me.colY_TodaysHigh.FieldName = "Y_TodaysHigh"
        Me.colY_TodaysHigh.Name = "colY_TodaysHigh"
        Me.colY_TodaysHigh.OptionsColumn.FixedWidth = True
        Me.colY_TodaysHigh.OptionsColumn.ReadOnly = True
        '
        'colY_TodaysLow
        '
        Me.colY_TodaysLow.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_TodaysLow.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_TodaysLow.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_TodaysLow.Caption = "Yh.TodaysLow"
        Me.colY_TodaysLow.FieldName = "Y_TodaysLow"
        Me.colY_TodaysLow.Name = "colY_TodaysLow"
        Me.colY_TodaysLow.OptionsColumn.FixedWidth = True
        Me.colY_TodaysLow.OptionsColumn.ReadOnly = True
        '
        'colY_TrgPrice1yr
        '
        Me.colY_TrgPrice1yr.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_TrgPrice1yr.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_TrgPrice1yr.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_TrgPrice1yr.Caption = "Yh.TrgPrice1yr"
        Me.colY_TrgPrice1yr.FieldName = "Y_TrgPrice1yr"
        Me.colY_TrgPrice1yr.Name = "colY_TrgPrice1yr"
        Me.colY_TrgPrice1yr.OptionsColumn.FixedWidth = True
        Me.colY_TrgPrice1yr.OptionsColumn.ReadOnly = True
        '
        'colY_Updated
        '
        Me.colY_Updated.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_Updated.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_Updated.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_Updated.Caption = "Yh.Updated"
        Me.colY_Updated.FieldName = "Y_Updated"
        Me.colY_Updated.Name = "colY_Updated"
        Me.colY_Updated.OptionsColumn.FixedWidth = True
        Me.colY_Updated.OptionsColumn.ReadOnly = True
        '
        'colY_Volume
        '
        Me.colY_Volume.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_Volume.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_Volume.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_Volume.Caption = "Yh.Volume"
        Me.colY_Volume.FieldName = "Y_Volume"
        Me.colY_Volume.Name = "colY_Volume"
        Me.colY_Volume.OptionsColumn.FixedWidth = True
        Me.colY_Volume.OptionsColumn.ReadOnly = True
        '
        'colY_Yield
        '
        Me.colY_Yield.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_Yield.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colY_Yield.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colY_Yield.Caption = "Yh.Yield"
        Me.colY_Yield.FieldName = "Y_Yield"
        Me.colY_Yield.Name = "colY_Yield"
        Me.colY_Yield.OptionsColumn.FixedWidth = True
        Me.colY_Yield.OptionsColumn.ReadOnly = True
        '
        'colLastUpdateSrc
        '
        Me.colLastUpdateSrc.Caption = "Last Upd.Src"
        Me.colLastUpdateSrc.FieldName = "LastUpdateSrc"
        Me.colLastUpdateSrc.Name = "colLastUpdateSrc"
        Me.colLastUpdateSrc.OptionsColumn.FixedWidth = True
        Me.colLastUpdateSrc.OptionsColumn.ReadOnly = True
        Me.colLastUpdateSrc.Width = 80
        '
        'colSymbolY
        '
        Me.colSymbolY.AppearanceHeader.Options.UseTextOptions = True
        Me.colSymbolY.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSymbolY.Caption = "Yh.Symbol"
        Me.colSymbolY.FieldName = "SymbolY"
        Me.colSymbolY.Name = "colSymbolY"
        Me.colSymbolY.OptionsColumn.FixedWidth = True
        Me.colSymbolY.OptionsColumn.ReadOnly = True
        '
        'colGr
        '
        Me.colGr.AppearanceHeader.Options.UseTextOptions = True
        Me.colGr.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colGr.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.colGr.Caption = "Tag"
        Me.colGr.ColumnEdit = Me.repGr
        Me.colGr.FieldName = "GrID"
        Me.colGr.Name = "colGr"
        Me.colGr.OptionsColumn.FixedWidth = True
        Me.colGr.OptionsColumn.ReadOnly = True
        Me.colGr.Visible = True
        Me.colGr.VisibleIndex = 14
        Me.colGr.Width = 30
        '
        'repGr
        '
        Me.repGr.AutoHeight = False
        Me.repGr.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repGr.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.repGr.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 1, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 2, 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 3, 2), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 4, 3), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 5, 4)})
        Me.repGr.LargeImages = Me.imageCollection4
        Me.repGr.Name = "repGr"
        Me.repGr.SmallImages = Me.imageCollection4
        '
        'imageCollection4
        '
        Me.imageCollection4.ImageStream = CType(resources.GetObject("imageCollection4.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.imageCollection4.Images.SetKeyName(0, "Blue.png")
        Me.imageCollection4.Images.SetKeyName(1, "Gray.png")
        Me.imageCollection4.Images.SetKeyName(2, "Green.png")
        Me.imageCollection4.Images.SetKeyName(3, "Red.png")
        Me.imageCollection4.Images.SetKeyName(4, "Yellow.png")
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
        'TblSecurityTableAdapter
        '
        Me.TblSecurityTableAdapter.ClearBeforeFill = True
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
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(418, 204)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.TabStop = False
        '
        'cUpdate
        '
        Me.cUpdate.EditValue = "Yahoo Finance"
        Me.cUpdate.Location = New System.Drawing.Point(105, 8)
        Me.cUpdate.MenuManager = Me.BarManager1
        Me.cUpdate.Name = "cUpdate"
        Me.cUpdate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cUpdate.Properties.DropDownRows = 2
        Me.cUpdate.Properties.Items.AddRange(New Object() {"MetaStock", "Yahoo Finance"})
        Me.cUpdate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cUpdate.Size = New System.Drawing.Size(93, 20)
        Me.cUpdate.TabIndex = 5
        '
        'pDate
        '
        Me.pDate.EditValue = Nothing
        Me.pDate.Location = New System.Drawing.Point(260, 8)
        Me.pDate.Name = "pDate"
        Me.pDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.pDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.pDate.Size = New System.Drawing.Size(89, 20)
        Me.pDate.TabIndex = 7
        Me.pDate.Visible = False
        '
        'labDate
        '
        Me.labDate.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.labDate.Appearance.Options.UseBackColor = True
        Me.labDate.Location = New System.Drawing.Point(231, 11)
        Me.labDate.Name = "labDate"
        Me.labDate.Size = New System.Drawing.Size(23, 13)
        Me.labDate.TabIndex = 6
        Me.labDate.Text = "Date"
        Me.labDate.Visible = False
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.btnDeleteSecurity)
        Me.GroupControl1.Controls.Add(Me.btnAppendSecurity)
        Me.GroupControl1.Controls.Add(Me.MetastockUpdate)
        Me.GroupControl1.Controls.Add(Me.pStop)
        Me.GroupControl1.Controls.Add(Me.pStart)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.pDate)
        Me.GroupControl1.Controls.Add(Me.cUpdate)
        Me.GroupControl1.Controls.Add(Me.labDate)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.ShowCaption = False
        Me.GroupControl1.Size = New System.Drawing.Size(1014, 33)
        Me.GroupControl1.TabIndex = 8
        Me.GroupControl1.Text = "GroupControl1"
        '
        'btnDeleteSecurity
        '
        Me.btnDeleteSecurity.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeleteSecurity.Image = Global.QUAMENO.My.Resources.Resources._1322679936_list_remove
        Me.btnDeleteSecurity.Location = New System.Drawing.Point(35, 6)
        Me.btnDeleteSecurity.Name = "btnDeleteSecurity"
        Me.btnDeleteSecurity.Size = New System.Drawing.Size(24, 23)
        Me.btnDeleteSecurity.TabIndex = 24
        Me.btnDeleteSecurity.ToolTip = "Delete Security"
        '
        'btnAppendSecurity
        '
        Me.btnAppendSecurity.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAppendSecurity.Image = Global.QUAMENO.My.Resources.Resources._1322679861_document_new
        Me.btnAppendSecurity.Location = New System.Drawing.Point(5, 6)
        Me.btnAppendSecurity.Name = "btnAppendSecurity"
        Me.btnAppendSecurity.Size = New System.Drawing.Size(24, 23)
        Me.btnAppendSecurity.TabIndex = 23
        Me.btnAppendSecurity.ToolTip = "New Security"
        '
        'MetastockUpdate
        '
        Me.MetastockUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MetastockUpdate.Image = Global.QUAMENO.My.Resources.Resources._1310043179_button_ok
        Me.MetastockUpdate.Location = New System.Drawing.Point(355, 6)
        Me.MetastockUpdate.Name = "MetastockUpdate"
        Me.MetastockUpdate.Size = New System.Drawing.Size(24, 23)
        Me.MetastockUpdate.TabIndex = 22
        Me.MetastockUpdate.ToolTipTitle = "Select Import Date"
        Me.MetastockUpdate.Visible = False
        '
        'pStop
        '
        Me.pStop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pStop.EditValue = Global.QUAMENO.My.Resources.Resources.player16x16
        Me.pStop.Location = New System.Drawing.Point(204, 7)
        Me.pStop.Name = "pStop"
        Me.pStop.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pStop.Properties.Appearance.Options.UseBackColor = True
        Me.pStop.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pStop.Size = New System.Drawing.Size(20, 20)
        Me.pStop.TabIndex = 21
        Me.pStop.ToolTip = "Click to Start Update"
        Me.pStop.ToolTipTitle = "Update Paused"
        Me.pStop.Visible = False
        '
        'pStart
        '
        Me.pStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pStart.EditValue = Global.QUAMENO.My.Resources.Resources.Stop2_16x16
        Me.pStart.Location = New System.Drawing.Point(204, 7)
        Me.pStart.Name = "pStart"
        Me.pStart.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pStart.Properties.Appearance.Options.UseBackColor = True
        Me.pStart.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pStart.Size = New System.Drawing.Size(20, 20)
        Me.pStart.TabIndex = 20
        Me.pStart.ToolTip = "Click to Stop Update."
        Me.pStart.ToolTipTitle = "Update Running"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(66, 11)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl2.TabIndex = 19
        Me.LabelControl2.Text = "Source"
        '
        'fSecurityList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(1014, 430)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "fSecurityList"
        Me.ShowIcon = False
        Me.Text = "Security(s)"
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblSecurityBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsSecurity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imageCollection2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repAlert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imageCollection3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repBtnLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repGr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imageCollection4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cUpdate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.pStop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
