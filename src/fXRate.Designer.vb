<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fXRate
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fXRate))
        Me.grd = New DevExpress.XtraGrid.GridControl()
        Me.TblXRateBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsXRate = New QUAMENO.dsXRate()
        Me.gv = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colXRID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colXR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCountry = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPriceStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repST = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.imageCollection2 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.colXRUSD = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPriceFactor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLastUpdate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLastUpdateSrc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collnkSourceID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSymbolM = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMS_Inverse = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSymbolY = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colY_Inverse = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMS_Location = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.TblXRateTableAdapter = New QUAMENO.dsXRateTableAdapters.tblXRateTableAdapter()
        Me.imageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.cUpdate = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.btnDeleteSecurity = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAppendSecurity = New DevExpress.XtraEditors.SimpleButton()
        Me.MetastockUpdate = New DevExpress.XtraEditors.SimpleButton()
        Me.pDate = New DevExpress.XtraEditors.DateEdit()
        Me.labDate = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.pStop = New DevExpress.XtraEditors.PictureEdit()
        Me.pStart = New DevExpress.XtraEditors.PictureEdit()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblXRateBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsXRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imageCollection2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cUpdate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.pDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pStop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grd
        '
        Me.grd.DataSource = Me.TblXRateBindingSource
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Location = New System.Drawing.Point(0, 33)
        Me.grd.MainView = Me.gv
        Me.grd.Name = "grd"
        Me.grd.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repST})
        Me.grd.Size = New System.Drawing.Size(1090, 401)
        Me.grd.TabIndex = 0
        Me.grd.ToolTipController = Me.ToolTipController1
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gv})
        '
        'TblXRateBindingSource
        '
        Me.TblXRateBindingSource.DataMember = "tblXRate"
        Me.TblXRateBindingSource.DataSource = Me.DsXRate
        '
        'DsXRate
        '
        Me.DsXRate.DataSetName = "dsXRate"
        Me.DsXRate.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'gv
        '
        Me.gv.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colXRID, Me.colXR, Me.colCountry, Me.colDescription, Me.colPriceStatus, Me.colXRUSD, Me.colPriceFactor, Me.colLastUpdate, Me.colLastUpdateSrc, Me.collnkSourceID, Me.colSymbolM, Me.colMS_Inverse, Me.colSymbolY, Me.colY_Inverse, Me.colMS_Location})
        Me.gv.GridControl = Me.grd
        Me.gv.Name = "gv"
        Me.gv.OptionsSelection.MultiSelect = True
        Me.gv.OptionsView.ColumnAutoWidth = False
        '
        'colXRID
        '
        Me.colXRID.FieldName = "XRID"
        Me.colXRID.Name = "colXRID"
        Me.colXRID.OptionsColumn.AllowShowHide = False
        Me.colXRID.OptionsColumn.ShowInCustomizationForm = False
        '
        'colXR
        '
        Me.colXR.AppearanceHeader.Options.UseTextOptions = True
        Me.colXR.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colXR.Caption = "X-Rate"
        Me.colXR.FieldName = "XR"
        Me.colXR.Name = "colXR"
        Me.colXR.OptionsColumn.FixedWidth = True
        Me.colXR.Visible = True
        Me.colXR.VisibleIndex = 0
        Me.colXR.Width = 60
        '
        'colCountry
        '
        Me.colCountry.AppearanceHeader.Options.UseTextOptions = True
        Me.colCountry.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCountry.Caption = "Country"
        Me.colCountry.FieldName = "Country"
        Me.colCountry.Name = "colCountry"
        Me.colCountry.OptionsColumn.FixedWidth = True
        Me.colCountry.Visible = True
        Me.colCountry.VisibleIndex = 1
        Me.colCountry.Width = 100
        '
        'colDescription
        '
        Me.colDescription.AppearanceHeader.Options.UseTextOptions = True
        Me.colDescription.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDescription.Caption = "Description"
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.OptionsColumn.FixedWidth = True
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 2
        Me.colDescription.Width = 200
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
        Me.colPriceStatus.VisibleIndex = 3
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
        'colXRUSD
        '
        Me.colXRUSD.AppearanceHeader.Options.UseTextOptions = True
        Me.colXRUSD.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colXRUSD.Caption = "X-Rate/USD"
        Me.colXRUSD.DisplayFormat.FormatString = "n4"
        Me.colXRUSD.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colXRUSD.FieldName = "PriceS"
        Me.colXRUSD.Name = "colXRUSD"
        Me.colXRUSD.OptionsColumn.AllowMove = False
        Me.colXRUSD.OptionsColumn.AllowShowHide = False
        Me.colXRUSD.OptionsColumn.AllowSize = False
        Me.colXRUSD.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.colXRUSD.OptionsColumn.FixedWidth = True
        Me.colXRUSD.Visible = True
        Me.colXRUSD.VisibleIndex = 4
        Me.colXRUSD.Width = 80
        '
        'colPriceFactor
        '
        Me.colPriceFactor.AppearanceHeader.Options.UseTextOptions = True
        Me.colPriceFactor.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPriceFactor.Caption = "Price Factor"
        Me.colPriceFactor.DisplayFormat.FormatString = "n2"
        Me.colPriceFactor.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPriceFactor.FieldName = "PriceFactor"
        Me.colPriceFactor.Name = "colPriceFactor"
        Me.colPriceFactor.OptionsColumn.AllowShowHide = False
        Me.colPriceFactor.OptionsColumn.FixedWidth = True
        Me.colPriceFactor.OptionsColumn.ShowInCustomizationForm = False
        Me.colPriceFactor.Width = 80
        '
        'colLastUpdate
        '
        Me.colLastUpdate.AppearanceHeader.Options.UseTextOptions = True
        Me.colLastUpdate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colLastUpdate.Caption = "Last Update"
        Me.colLastUpdate.FieldName = "LastUpdate"
        Me.colLastUpdate.Name = "colLastUpdate"
        Me.colLastUpdate.OptionsColumn.FixedWidth = True
        Me.colLastUpdate.OptionsColumn.ReadOnly = True
        Me.colLastUpdate.Width = 100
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
        'collnkSourceID
        '
        Me.collnkSourceID.AppearanceCell.Options.UseTextOptions = True
        Me.collnkSourceID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.collnkSourceID.AppearanceHeader.Options.UseTextOptions = True
        Me.collnkSourceID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.collnkSourceID.Caption = "Source"
        Me.collnkSourceID.FieldName = "lnkSourceID"
        Me.collnkSourceID.Name = "collnkSourceID"
        Me.collnkSourceID.OptionsColumn.FixedWidth = True
        Me.collnkSourceID.OptionsColumn.ReadOnly = True
        Me.collnkSourceID.Visible = True
        Me.collnkSourceID.VisibleIndex = 5
        Me.collnkSourceID.Width = 80
        '
        'colSymbolM
        '
        Me.colSymbolM.AppearanceHeader.Options.UseTextOptions = True
        Me.colSymbolM.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSymbolM.Caption = "MStk Sym"
        Me.colSymbolM.FieldName = "SymbolM"
        Me.colSymbolM.Name = "colSymbolM"
        Me.colSymbolM.OptionsColumn.FixedWidth = True
        Me.colSymbolM.OptionsColumn.ReadOnly = True
        Me.colSymbolM.Visible = True
        Me.colSymbolM.VisibleIndex = 6
        Me.colSymbolM.Width = 95
        '
        'colMS_Inverse
        '
        Me.colMS_Inverse.AppearanceHeader.Options.UseTextOptions = True
        Me.colMS_Inverse.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colMS_Inverse.Caption = "MStk Inv"
        Me.colMS_Inverse.FieldName = "MS_Inverse"
        Me.colMS_Inverse.Name = "colMS_Inverse"
        Me.colMS_Inverse.OptionsColumn.FixedWidth = True
        Me.colMS_Inverse.OptionsColumn.ReadOnly = True
        Me.colMS_Inverse.Visible = True
        Me.colMS_Inverse.VisibleIndex = 7
        Me.colMS_Inverse.Width = 65
        '
        'colSymbolY
        '
        Me.colSymbolY.AppearanceHeader.Options.UseTextOptions = True
        Me.colSymbolY.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSymbolY.Caption = "Yahoo Sym"
        Me.colSymbolY.FieldName = "SymbolY"
        Me.colSymbolY.Name = "colSymbolY"
        Me.colSymbolY.OptionsColumn.FixedWidth = True
        Me.colSymbolY.OptionsColumn.ReadOnly = True
        Me.colSymbolY.Visible = True
        Me.colSymbolY.VisibleIndex = 8
        Me.colSymbolY.Width = 80
        '
        'colY_Inverse
        '
        Me.colY_Inverse.AppearanceHeader.Options.UseTextOptions = True
        Me.colY_Inverse.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colY_Inverse.Caption = "Yh Inv"
        Me.colY_Inverse.FieldName = "Y_Inverse"
        Me.colY_Inverse.Name = "colY_Inverse"
        Me.colY_Inverse.OptionsColumn.FixedWidth = True
        Me.colY_Inverse.OptionsColumn.ReadOnly = True
        Me.colY_Inverse.Visible = True
        Me.colY_Inverse.VisibleIndex = 9
        Me.colY_Inverse.Width = 65
        '
        'colMS_Location
        '
        Me.colMS_Location.AppearanceHeader.Options.UseTextOptions = True
        Me.colMS_Location.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colMS_Location.Caption = "MStk Location"
        Me.colMS_Location.FieldName = "MS_Location"
        Me.colMS_Location.Name = "colMS_Location"
        Me.colMS_Location.OptionsColumn.FixedWidth = True
        Me.colMS_Location.OptionsColumn.ReadOnly = True
        Me.colMS_Location.Visible = True
        Me.colMS_Location.VisibleIndex = 10
        Me.colMS_Location.Width = 200
        '
        'ToolTipController1
        '
        '
        'TblXRateTableAdapter
        '
        Me.TblXRateTableAdapter.ClearBeforeFill = True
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
        'cUpdate
        '
        Me.cUpdate.EditValue = "Yahoo Finance"
        Me.cUpdate.Location = New System.Drawing.Point(105, 8)
        Me.cUpdate.Name = "cUpdate"
        Me.cUpdate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cUpdate.Properties.DropDownRows = 2
        Me.cUpdate.Properties.Items.AddRange(New Object() {"MetaStock", "Yahoo Finance"})
        Me.cUpdate.Size = New System.Drawing.Size(93, 20)
        Me.cUpdate.TabIndex = 7
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.btnDeleteSecurity)
        Me.GroupControl1.Controls.Add(Me.btnAppendSecurity)
        Me.GroupControl1.Controls.Add(Me.MetastockUpdate)
        Me.GroupControl1.Controls.Add(Me.pDate)
        Me.GroupControl1.Controls.Add(Me.labDate)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.pStop)
        Me.GroupControl1.Controls.Add(Me.pStart)
        Me.GroupControl1.Controls.Add(Me.cUpdate)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.ShowCaption = False
        Me.GroupControl1.Size = New System.Drawing.Size(1090, 33)
        Me.GroupControl1.TabIndex = 8
        Me.GroupControl1.Text = "GroupControl1"
        '
        'btnDeleteSecurity
        '
        Me.btnDeleteSecurity.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeleteSecurity.Image = My.Resources.Resources._1322679936_list_remove
        Me.btnDeleteSecurity.Location = New System.Drawing.Point(35, 6)
        Me.btnDeleteSecurity.Name = "btnDeleteSecurity"
        Me.btnDeleteSecurity.Size = New System.Drawing.Size(24, 23)
        Me.btnDeleteSecurity.TabIndex = 26
        Me.btnDeleteSecurity.ToolTip = "Delete X-Rate"
        '
        'btnAppendSecurity
        '
        Me.btnAppendSecurity.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAppendSecurity.Image = My.Resources.Resources._1322679861_document_new
        Me.btnAppendSecurity.Location = New System.Drawing.Point(5, 6)
        Me.btnAppendSecurity.Name = "btnAppendSecurity"
        Me.btnAppendSecurity.Size = New System.Drawing.Size(24, 23)
        Me.btnAppendSecurity.TabIndex = 25
        Me.btnAppendSecurity.ToolTip = "New X-Rate"
        '
        'MetastockUpdate
        '
        Me.MetastockUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MetastockUpdate.Image = My.Resources.Resources._1310043179_button_ok
        Me.MetastockUpdate.Location = New System.Drawing.Point(355, 6)
        Me.MetastockUpdate.Name = "MetastockUpdate"
        Me.MetastockUpdate.Size = New System.Drawing.Size(24, 23)
        Me.MetastockUpdate.TabIndex = 23
        Me.MetastockUpdate.ToolTipTitle = "Select Import Date"
        Me.MetastockUpdate.Visible = False
        '
        'pDate
        '
        Me.pDate.EditValue = Nothing
        Me.pDate.Location = New System.Drawing.Point(260, 8)
        Me.pDate.Name = "pDate"
        Me.pDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.pDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.pDate.Size = New System.Drawing.Size(89, 20)
        Me.pDate.TabIndex = 20
        Me.pDate.Visible = False
        '
        'labDate
        '
        Me.labDate.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.labDate.Appearance.Options.UseBackColor = True
        Me.labDate.Location = New System.Drawing.Point(231, 11)
        Me.labDate.Name = "labDate"
        Me.labDate.Size = New System.Drawing.Size(23, 13)
        Me.labDate.TabIndex = 19
        Me.labDate.Text = "Date"
        Me.labDate.Visible = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(66, 11)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl2.TabIndex = 18
        Me.LabelControl2.Text = "Source"
        '
        'pStop
        '
        Me.pStop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pStop.EditValue = My.Resources.Resources.player16x16
        Me.pStop.Location = New System.Drawing.Point(204, 7)
        Me.pStop.Name = "pStop"
        Me.pStop.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pStop.Properties.Appearance.Options.UseBackColor = True
        Me.pStop.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pStop.Size = New System.Drawing.Size(20, 20)
        Me.pStop.TabIndex = 17
        Me.pStop.ToolTip = "Click to Start Update"
        Me.pStop.ToolTipTitle = "Update Paused"
        Me.pStop.Visible = False
        '
        'pStart
        '
        Me.pStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pStart.EditValue = My.Resources.Resources.Stop2_16x16
        Me.pStart.Location = New System.Drawing.Point(204, 7)
        Me.pStart.Name = "pStart"
        Me.pStart.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pStart.Properties.Appearance.Options.UseBackColor = True
        Me.pStart.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pStart.Size = New System.Drawing.Size(20, 20)
        Me.pStart.TabIndex = 16
        Me.pStart.ToolTip = "Click to Stop Update."
        Me.pStart.ToolTipTitle = "Update Running"
        '
        'Timer1
        '
        '
        'Timer2
        '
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
        'fXRate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1090, 434)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "fXRate"
        Me.ShowIcon = False
        Me.Text = "X-Rates"
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblXRateBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsXRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imageCollection2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cUpdate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.pDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pStop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents gv As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DsXRate As QUAMENO.dsXRate
    Friend WithEvents TblXRateBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblXRateTableAdapter As QUAMENO.dsXRateTableAdapters.tblXRateTableAdapter
    Friend WithEvents colXRID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colXR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCountry As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colXRUSD As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPriceFactor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLastUpdate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents imageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents cUpdate As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents colLastUpdateSrc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents pStop As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents pStart As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents pDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents labDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MetastockUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents collnkSourceID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSymbolM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSymbolY As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMS_Inverse As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colY_Inverse As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents imageCollection2 As DevExpress.Utils.ImageCollection
    Friend WithEvents colPriceStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repST As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents btnDeleteSecurity As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAppendSecurity As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colMS_Location As DevExpress.XtraGrid.Columns.GridColumn
End Class
