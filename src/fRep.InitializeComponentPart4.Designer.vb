Partial Class fRep
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.colCost.Visible = True
        Me.colCost.VisibleIndex = 7
        Me.colCost.Width = 82
        '
        'colShareBal
        '
        Me.colShareBal.AppearanceHeader.Options.UseTextOptions = True
        Me.colShareBal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colShareBal.Caption = "Share Bal." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.colShareBal.DisplayFormat.FormatString = "n0"
        Me.colShareBal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colShareBal.FieldName = "ShareBal"
        Me.colShareBal.Name = "colShareBal"
        Me.colShareBal.OptionsColumn.FixedWidth = True
        Me.colShareBal.OptionsColumn.ReadOnly = True
        Me.colShareBal.Visible = True
        Me.colShareBal.VisibleIndex = 8
        '
        'colBaseSell
        '
        Me.colBaseSell.AppearanceHeader.Options.UseTextOptions = True
        Me.colBaseSell.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBaseSell.Caption = "Base Sell"
        Me.colBaseSell.DisplayFormat.FormatString = "n2"
        Me.colBaseSell.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBaseSell.FieldName = "BaseSell"
        Me.colBaseSell.Name = "colBaseSell"
        Me.colBaseSell.OptionsColumn.FixedWidth = True
        Me.colBaseSell.OptionsColumn.ReadOnly = True
        Me.colBaseSell.SummaryItem.DisplayFormat = "{0:n2}"
        Me.colBaseSell.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colBaseSell.Visible = True
        Me.colBaseSell.VisibleIndex = 9
        Me.colBaseSell.Width = 85
        '
        'colBaseCost
        '
        Me.colBaseCost.AppearanceHeader.Options.UseTextOptions = True
        Me.colBaseCost.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBaseCost.Caption = "Base Cost"
        Me.colBaseCost.DisplayFormat.FormatString = "n2"
        Me.colBaseCost.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBaseCost.FieldName = "BaseCost"
        Me.colBaseCost.Name = "colBaseCost"
        Me.colBaseCost.OptionsColumn.FixedWidth = True
        Me.colBaseCost.OptionsColumn.ReadOnly = True
        Me.colBaseCost.SummaryItem.DisplayFormat = "{0:n2}"
        Me.colBaseCost.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colBaseCost.Visible = True
        Me.colBaseCost.VisibleIndex = 10
        Me.colBaseCost.Width = 80
        '
        'colGainLoss
        '
        Me.colGainLoss.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.colGainLoss.AppearanceCell.Options.UseBackColor = True
        Me.colGainLoss.AppearanceHeader.Options.UseTextOptions = True
        Me.colGainLoss.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colGainLoss.Caption = "Gain/Loss" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.colGainLoss.DisplayFormat.FormatString = "n2"
        Me.colGainLoss.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGainLoss.FieldName = "GainLoss"
        Me.colGainLoss.Name = "colGainLoss"
        Me.colGainLoss.OptionsColumn.FixedWidth = True
        Me.colGainLoss.OptionsColumn.ReadOnly = True
        Me.colGainLoss.SummaryItem.DisplayFormat = "{0:n2}"
        Me.colGainLoss.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colGainLoss.Visible = True
        Me.colGainLoss.VisibleIndex = 11
        '
        'colAvgAge
        '
        Me.colAvgAge.AppearanceHeader.Options.UseTextOptions = True
        Me.colAvgAge.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAvgAge.Caption = "Avg Age" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.colAvgAge.DisplayFormat.FormatString = "n2"
        Me.colAvgAge.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAvgAge.FieldName = "AvgAge"
        Me.colAvgAge.Name = "colAvgAge"
        Me.colAvgAge.OptionsColumn.FixedWidth = True
        Me.colAvgAge.OptionsColumn.ReadOnly = True
        Me.colAvgAge.Visible = True
        Me.colAvgAge.VisibleIndex = 12
        '
        'grdCGU
        '
        Me.grdCGU.DataSource = Me.TblRCGBindingSource2
        Me.grdCGU.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCGU.Location = New System.Drawing.Point(0, 0)
        Me.grdCGU.MainView = Me.gvCGU
        Me.grdCGU.Name = "grdCGU"
        Me.grdCGU.Size = New System.Drawing.Size(913, 273)
        Me.grdCGU.TabIndex = 1
        Me.grdCGU.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCGU})
        '
        'TblRCGBindingSource2
        '
        Me.TblRCGBindingSource2.DataMember = "tblR_CG"
        Me.TblRCGBindingSource2.DataSource = Me.DsR_CGU
        '
        'DsR_CGU
        '
        Me.DsR_CGU.DataSetName = "dsR_CGU"
        Me.DsR_CGU.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'gvCGU
        '
        Me.gvCGU.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn136, Me.GridColumn137, Me.GridColumn138, Me.GridColumn139, Me.GridColumn140, Me.GridColumn151, Me.GridColumn150, Me.GridColumn141, Me.GridColumn142, Me.GridColumn143, Me.GridColumn144, Me.GridColumn145, Me.GridColumn146, Me.GridColumn147})
        Me.gvCGU.GridControl = Me.grdCGU
        Me.gvCGU.Name = "gvCGU"
        Me.gvCGU.OptionsCustomization.AllowFilter = False
        Me.gvCGU.OptionsCustomization.AllowGroup = False
        Me.gvCGU.OptionsView.ColumnAutoWidth = False
        Me.gvCGU.OptionsView.EnableAppearanceEvenRow = True
        Me.gvCGU.OptionsView.ShowFooter = True
        Me.gvCGU.OptionsView.ShowGroupPanel = False
        Me.gvCGU.OptionsView.ShowViewCaption = True
        Me.gvCGU.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn137, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.gvCGU.ViewCaption = "UNREALIZED Capital Gain"
        '
        'GridColumn136
        '
        Me.GridColumn136.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn136.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn136.FieldName = "ID"
        Me.GridColumn136.Name = "GridColumn136"
        Me.GridColumn136.OptionsColumn.FixedWidth = True
        Me.GridColumn136.OptionsColumn.ReadOnly = True
        '
        'GridColumn137
        '
        Me.GridColumn137.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn137.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn137.Caption = "Date"
        Me.GridColumn137.DisplayFormat.FormatString = "dd.MM.yy"
        Me.GridColumn137.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn137.FieldName = "TDate"
        Me.GridColumn137.Name = "GridColumn137"
        Me.GridColumn137.OptionsColumn.FixedWidth = True
        Me.GridColumn137.OptionsColumn.ReadOnly = True
        Me.GridColumn137.Visible = True
        Me.GridColumn137.VisibleIndex = 0
        Me.GridColumn137.Width = 55
        '
        'GridColumn138
        '
        Me.GridColumn138.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn138.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn138.Caption = "Portfolio"
        Me.GridColumn138.FieldName = "PF"
        Me.GridColumn138.Name = "GridColumn138"
        Me.GridColumn138.OptionsColumn.FixedWidth = True
        Me.GridColumn138.OptionsColumn.ReadOnly = True
        Me.GridColumn138.Visible = True
        Me.GridColumn138.VisibleIndex = 1
        '
        'GridColumn139
        '
        Me.GridColumn139.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn139.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn139.FieldName = "Symbol"
        Me.GridColumn139.Name = "GridColumn139"
        Me.GridColumn139.OptionsColumn.FixedWidth = True
        Me.GridColumn139.OptionsColumn.ReadOnly = True
        Me.GridColumn139.Visible = True
        Me.GridColumn139.VisibleIndex = 2
        '
        'GridColumn140
        '
        Me.GridColumn140.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GridColumn140.AppearanceCell.ForeColor = System.Drawing.Color.Green
        Me.GridColumn140.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn140.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn140.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn140.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn140.Caption = "Qty" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.GridColumn140.DisplayFormat.FormatString = "n0"
        Me.GridColumn140.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn140.FieldName = "Qty"
        Me.GridColumn140.Name = "GridColumn140"
        Me.GridColumn140.OptionsColumn.FixedWidth = True
        Me.GridColumn140.OptionsColumn.ReadOnly = True
        Me.GridColumn140.Visible = True
        Me.GridColumn140.VisibleIndex = 3
        Me.GridColumn140.Width = 65
        '
        'GridColumn151
        '
        Me.GridColumn151.Caption = "Curr"
        Me.GridColumn151.FieldName = "Cur"
        Me.GridColumn151.Name = "GridColumn151"
        Me.GridColumn151.OptionsColumn.FixedWidth = True
        Me.GridColumn151.OptionsColumn.ReadOnly = True
        Me.GridColumn151.Visible = True
        Me.GridColumn151.VisibleIndex = 4
        Me.GridColumn151.Width = 40
        '
        'GridColumn150
        '
        Me.GridColumn150.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn150.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn150.Caption = "X-Rate"
        Me.GridColumn150.FieldName = "XRate"
        Me.GridColumn150.Name = "GridColumn150"
        Me.GridColumn150.OptionsColumn.FixedWidth = True
        Me.GridColumn150.OptionsColumn.ReadOnly = True
        Me.GridColumn150.Visible = True
        Me.GridColumn150.VisibleIndex = 5
        Me.GridColumn150.Width = 60
        '
        'GridColumn141
        '
        Me.GridColumn141.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn141.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn141.Caption = "Market Price"
        Me.GridColumn141.DisplayFormat.FormatString = "n2"
        Me.GridColumn141.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn141.FieldName = "Price"
        Me.GridColumn141.Name = "GridColumn141"
        Me.GridColumn141.OptionsColumn.FixedWidth = True
        Me.GridColumn141.OptionsColumn.ReadOnly = True
        Me.GridColumn141.Visible = True
        Me.GridColumn141.VisibleIndex = 6
        '
        'GridColumn142
        '
        Me.GridColumn142.AppearanceCell.ForeColor = System.Drawing.Color.Green
        Me.GridColumn142.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn142.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn142.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn142.Caption = "Avg.Base Cost" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.GridColumn142.DisplayFormat.FormatString = "n2"
        Me.GridColumn142.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn142.FieldName = "Cost"
        Me.GridColumn142.Name = "GridColumn142"
        Me.GridColumn142.OptionsColumn.FixedWidth = True
        Me.GridColumn142.OptionsColumn.ReadOnly = True
        Me.GridColumn142.Visible = True
        Me.GridColumn142.VisibleIndex = 7
        Me.GridColumn142.Width = 82
        '
        'GridColumn143
        '
        Me.GridColumn143.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn143.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn143.Caption = "Share Bal." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.GridColumn143.DisplayFormat.FormatString = "n0"
        Me.GridColumn143.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn143.FieldName = "ShareBal"
        Me.GridColumn143.Name = "GridColumn143"
        Me.GridColumn143.OptionsColumn.FixedWidth = True
        Me.GridColumn143.OptionsColumn.ReadOnly = True
        Me.GridColumn143.Visible = True
        Me.GridColumn143.VisibleIndex = 8
        '
        'GridColumn144
        '
        Me.GridColumn144.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn144.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn144.Caption = "Base Mkt Value" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.GridColumn144.DisplayFormat.FormatString = "n2"
        Me.GridColumn144.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn144.FieldName = "BaseSell"
        Me.GridColumn144.Name = "GridColumn144"
        Me.GridColumn144.OptionsColumn.FixedWidth = True
        Me.GridColumn144.OptionsColumn.ReadOnly = True
        Me.GridColumn144.SummaryItem.DisplayFormat = "{0:n2}"
        Me.GridColumn144.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.GridColumn144.Visible = True
        Me.GridColumn144.VisibleIndex = 9
        Me.GridColumn144.Width = 85
        '
        'GridColumn145
        '
        Me.GridColumn145.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn145.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn145.Caption = "Base Cost"
        Me.GridColumn145.DisplayFormat.FormatString = "n2"
        Me.GridColumn145.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn145.FieldName = "BaseCost"
        Me.GridColumn145.Name = "GridColumn145"
        Me.GridColumn145.OptionsColumn.FixedWidth = True
        Me.GridColumn145.OptionsColumn.ReadOnly = True
        Me.GridColumn145.SummaryItem.DisplayFormat = "{0:n2}"
        Me.GridColumn145.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.GridColumn145.Visible = True
        Me.GridColumn145.VisibleIndex = 10
        Me.GridColumn145.Width = 80
        '
        'GridColumn146
        '
        Me.GridColumn146.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn146.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn146.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn146.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn146.Caption = "Gain/Loss" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.GridColumn146.DisplayFormat.FormatString = "n2"
        Me.GridColumn146.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn146.FieldName = "GainLoss"
        Me.GridColumn146.Name = "GridColumn146"
        Me.GridColumn146.OptionsColumn.FixedWidth = True
        Me.GridColumn146.OptionsColumn.ReadOnly = True
        Me.GridColumn146.SummaryItem.DisplayFormat = "{0:n2}"
        Me.GridColumn146.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.GridColumn146.Visible = True
        Me.GridColumn146.VisibleIndex = 11
        '
        'GridColumn147
        '
        Me.GridColumn147.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn147.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn147.Caption = "Avg Age" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.GridColumn147.DisplayFormat.FormatString = "n2"
        Me.GridColumn147.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn147.FieldName = "AvgAge"
        Me.GridColumn147.Name = "GridColumn147"
        Me.GridColumn147.OptionsColumn.FixedWidth = True
        Me.GridColumn147.OptionsColumn.ReadOnly = True
        Me.GridColumn147.Visible = True
        Me.GridColumn147.VisibleIndex = 12
        '
        'tp7
        '
        Me.tp7.Controls.Add(Me.GridControl2)
        Me.tp7.Name = "tp7"
        Me.tp7.PageVisible = False
        Me.tp7.Size = New System.Drawing.Size(913, 532)
        Me.tp7.Text = "Other Income"
        '
        'GridControl2
        '
        Me.GridControl2.DataSource = Me.TblROIBindingSource
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(0, 0)
        Me.GridControl2.MainView = Me.GridView2
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(913, 532)
        Me.GridControl2.TabIndex = 3
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'TblROIBindingSource
        '
        Me.TblROIBindingSource.DataMember = "tblR_OI"
        Me.TblROIBindingSource.DataSource = Me.DsR_OI
        '
        'DsR_OI
        '
        Me.DsR_OI.DataSetName = "dsR_OI"
        Me.DsR_OI.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn31, Me.GridColumn32, Me.GridColumn33, Me.GridColumn34, Me.GridColumn35, Me.GridColumn36, Me.GridColumn37, Me.GridColumn38, Me.GridColumn39, Me.GridColumn40, Me.GridColumn41, Me.GridColumn42, Me.GridColumn43, Me.GridColumn44, Me.GridColumn45})
        Me.GridView2.GridControl = Me.GridControl2
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsCustomization.AllowFilter = False
        Me.GridView2.OptionsCustomization.AllowGroup = False
        Me.GridView2.OptionsView.ColumnAutoWidth = False
        Me.GridView2.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView2.OptionsView.ShowFooter = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn31, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn31
        '
        Me.GridColumn31.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn31.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn31.Caption = "Date"
        Me.GridColumn31.DisplayFormat.FormatString = "dd.MM.yy"
        Me.GridColumn31.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn31.FieldName = "TDate"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.OptionsColumn.AllowEdit = False
        Me.GridColumn31.OptionsColumn.FixedWidth = True
        Me.GridColumn31.OptionsColumn.ReadOnly = True
        Me.GridColumn31.Visible = True
        Me.GridColumn31.VisibleIndex = 0
        Me.GridColumn31.Width = 55
        '
        'GridColumn32
        '
        Me.GridColumn32.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn32.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn32.Caption = "Portfolio"
        Me.GridColumn32.FieldName = "PF"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.OptionsColumn.FixedWidth = True
        Me.GridColumn32.OptionsColumn.ReadOnly = True
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 1
        '
        'GridColumn33
        '
        Me.GridColumn33.AppearanceCell.ForeColor = System.Drawing.Color.Red
        Me.GridColumn33.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn33.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn33.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn33.Caption = "Action"
        Me.GridColumn33.FieldName = "Action"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.OptionsColumn.FixedWidth = True
        Me.GridColumn33.OptionsColumn.ReadOnly = True
        Me.GridColumn33.Visible = True
        Me.GridColumn33.VisibleIndex = 2
        Me.GridColumn33.Width = 60
        '
        'GridColumn34
        '
        Me.GridColumn34.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn34.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn34.FieldName = "Symbol"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.OptionsColumn.FixedWidth = True
        Me.GridColumn34.OptionsColumn.ReadOnly = True
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 3
        '
        'GridColumn35
        '
        Me.GridColumn35.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn35.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn35.Caption = "Quantity"
        Me.GridColumn35.FieldName = "Qty"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.OptionsColumn.FixedWidth = True
        Me.GridColumn35.OptionsColumn.ReadOnly = True
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 4
        Me.GridColumn35.Width = 60
        '
        'GridColumn36
        '
        Me.GridColumn36.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn36.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn36.Caption = "Price"
        Me.GridColumn36.FieldName = "Price"
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.OptionsColumn.FixedWidth = True
        Me.GridColumn36.OptionsColumn.ReadOnly = True
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 5
        Me.GridColumn36.Width = 60
        '
        'GridColumn37
        '
        Me.GridColumn37.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn37.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn37.Caption = "Commission"
        Me.GridColumn37.FieldName = "Comm"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.OptionsColumn.FixedWidth = True
        Me.GridColumn37.OptionsColumn.ReadOnly = True
        Me.GridColumn37.Visible = True
        Me.GridColumn37.VisibleIndex = 6
        '
        'GridColumn38
        '
        Me.GridColumn38.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn38.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn38.Caption = "Accrued Int"
        Me.GridColumn38.FieldName = "AccInt"
        Me.GridColumn38.Name = "GridColumn38"
        Me.GridColumn38.OptionsColumn.FixedWidth = True
        Me.GridColumn38.OptionsColumn.ReadOnly = True
        Me.GridColumn38.Visible = True
        Me.GridColumn38.VisibleIndex = 7
        '
        'GridColumn39
        '
        Me.GridColumn39.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn39.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn39.Caption = "Other Fee"
        Me.GridColumn39.FieldName = "OFee"
        Me.GridColumn39.Name = "GridColumn39"
        Me.GridColumn39.OptionsColumn.FixedWidth = True
        Me.GridColumn39.OptionsColumn.ReadOnly = True
        Me.GridColumn39.Visible = True
        Me.GridColumn39.VisibleIndex = 8
        '
        'GridColumn40
        '
        Me.GridColumn40.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn40.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn40.Caption = "Tax"
        Me.GridColumn40.FieldName = "Tax"
        Me.GridColumn40.Name = "GridColumn40"
        Me.GridColumn40.OptionsColumn.AllowShowHide = False
        Me.GridColumn40.OptionsColumn.FixedWidth = True
        Me.GridColumn40.OptionsColumn.ReadOnly = True
        Me.GridColumn40.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn40.Width = 60
        '
        'GridColumn41
        '
        Me.GridColumn41.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn41.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn41.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn41.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn41.Caption = "Curr"
        Me.GridColumn41.FieldName = "Cur"
        Me.GridColumn41.Name = "GridColumn41"
        Me.GridColumn41.OptionsColumn.FixedWidth = True
        Me.GridColumn41.OptionsColumn.ReadOnly = True
        Me.GridColumn41.Visible = True
        Me.GridColumn41.VisibleIndex = 9
        Me.GridColumn41.Width = 40
        '
        'GridColumn42
        '
        Me.GridColumn42.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn42.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn42.Caption = "X-Rate"
        Me.GridColumn42.FieldName = "XRate"
        Me.GridColumn42.Name = "GridColumn42"
        Me.GridColumn42.OptionsColumn.FixedWidth = True
        Me.GridColumn42.OptionsColumn.ReadOnly = True
        Me.GridColumn42.Visible = True
        Me.GridColumn42.VisibleIndex = 10
        Me.GridColumn42.Width = 60
        '
        'GridColumn43
        '
        Me.GridColumn43.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn43.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn43.Caption = "Amount"
        Me.GridColumn43.DisplayFormat.FormatString = "n2"
        Me.GridColumn43.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn43.FieldName = "Amt"
        Me.GridColumn43.Name = "GridColumn43"
        Me.GridColumn43.OptionsColumn.FixedWidth = True
        Me.GridColumn43.OptionsColumn.ReadOnly = True
        Me.GridColumn43.Visible = True
        Me.GridColumn43.VisibleIndex = 11
        '
        'GridColumn44
        '
        Me.GridColumn44.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn44.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn44.Caption = "Base Amount"
        Me.GridColumn44.DisplayFormat.FormatString = "n2"
        Me.GridColumn44.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn44.FieldName = "BaseAmt"
        Me.GridColumn44.Name = "GridColumn44"
        Me.GridColumn44.OptionsColumn.FixedWidth = True
        Me.GridColumn44.OptionsColumn.ReadOnly = True
        Me.GridColumn44.Visible = True
        Me.GridColumn44.VisibleIndex = 12
        '
        'GridColumn45
        '
        Me.GridColumn45.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn45.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn45.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn45.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn45.Caption = "Oth.Income"
        Me.GridColumn45.DisplayFormat.FormatString = "n2"
        Me.GridColumn45.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn45.FieldName = "OIAmt"
        Me.GridColumn45.Name = "GridColumn45"
        Me.GridColumn45.OptionsColumn.FixedWidth = True
        Me.GridColumn45.OptionsColumn.ReadOnly = True
        Me.GridColumn45.SummaryItem.DisplayFormat = "{0:n2}"
        Me.GridColumn45.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.GridColumn45.Visible = True
        Me.GridColumn45.VisibleIndex = 13
        '
        'tp8
        '
        Me.tp8.Controls.Add(Me.GridControl3)
        Me.tp8.Name = "tp8"
        Me.tp8.PageVisible = False
        Me.tp8.Size = New System.Drawing.Size(913, 532)
        Me.tp8.Text = "Expense"
        '
        'GridControl3
        '
        Me.GridControl3.DataSource = Me.TblRExpBindingSource
        Me.GridControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl3.Location = New System.Drawing.Point(0, 0)
        Me.GridControl3.MainView = Me.GridView3
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.Size = New System.Drawing.Size(913, 532)
        Me.GridControl3.TabIndex = 4
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        '
        'TblRExpBindingSource
        '
        Me.TblRExpBindingSource.DataMember = "tblR_Exp"
        Me.TblRExpBindingSource.DataSource = Me.DsR_Exp
        '
        'DsR_Exp
        '
        Me.DsR_Exp.DataSetName = "dsR_Exp"
        Me.DsR_Exp.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView3
        '
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn46, Me.GridColumn47, Me.GridColumn48, Me.GridColumn49, Me.GridColumn50, Me.GridColumn51, Me.GridColumn52, Me.GridColumn53, Me.GridColumn54, Me.GridColumn55, Me.GridColumn56, Me.GridColumn57, Me.GridColumn58, Me.GridColumn59, Me.GridColumn60})
        Me.GridView3.GridControl = Me.GridControl3
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsCustomization.AllowFilter = False
        Me.GridView3.OptionsCustomization.AllowGroup = False
        Me.GridView3.OptionsView.ColumnAutoWidth = False
        Me.GridView3.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView3.OptionsView.ShowFooter = True
        Me.GridView3.OptionsView.ShowGroupPanel = False
        Me.GridView3.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn46, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn46
        '
        Me.GridColumn46.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn46.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn46.Caption = "Date"
        Me.GridColumn46.DisplayFormat.FormatString = "dd.MM.yy"
        Me.GridColumn46.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn46.FieldName = "TDate"
        Me.GridColumn46.Name = "GridColumn46"
        Me.GridColumn46.OptionsColumn.AllowEdit = False
        Me.GridColumn46.OptionsColumn.FixedWidth = True
        Me.GridColumn46.OptionsColumn.ReadOnly = True
        Me.GridColumn46.Visible = True
        Me.GridColumn46.VisibleIndex = 0
        Me.GridColumn46.Width = 55
        '
        'GridColumn47
        '
        Me.GridColumn47.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn47.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn47.Caption = "Portfolio"
        Me.GridColumn47.FieldName = "PF"
        Me.GridColumn47.Name = "GridColumn47"
        Me.GridColumn47.OptionsColumn.FixedWidth = True
        Me.GridColumn47.OptionsColumn.ReadOnly = True
        Me.GridColumn47.Visible = True
        Me.GridColumn47.VisibleIndex = 1
        '
        'GridColumn48
        '
        Me.GridColumn48.AppearanceCell.ForeColor = System.Drawing.Color.Red
        Me.GridColumn48.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn48.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn48.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn48.Caption = "Action"
        Me.GridColumn48.FieldName = "Action"
        Me.GridColumn48.Name = "GridColumn48"
        Me.GridColumn48.OptionsColumn.FixedWidth = True
        Me.GridColumn48.OptionsColumn.ReadOnly = True
        Me.GridColumn48.Visible = True
        Me.GridColumn48.VisibleIndex = 2
        Me.GridColumn48.Width = 60
        '
        'GridColumn49
        '
        Me.GridColumn49.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn49.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn49.FieldName = "Symbol"
        Me.GridColumn49.Name = "GridColumn49"
        Me.GridColumn49.OptionsColumn.FixedWidth = True
        Me.GridColumn49.OptionsColumn.ReadOnly = True
        Me.GridColumn49.Visible = True
        Me.GridColumn49.VisibleIndex = 3
        '
        'GridColumn50
        '
        Me.GridColumn50.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn50.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn50.Caption = "Quantity"
        Me.GridColumn50.FieldName = "Qty"
        Me.GridColumn50.Name = "GridColumn50"
        Me.GridColumn50.OptionsColumn.FixedWidth = True
        Me.GridColumn50.OptionsColumn.ReadOnly = True
        Me.GridColumn50.Visible = True
        Me.GridColumn50.VisibleIndex = 4
        Me.GridColumn50.Width = 60
        '
        'GridColumn51
        '
        Me.GridColumn51.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn51.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn51.Caption = "Price"
        Me.GridColumn51.FieldName = "Price"
        Me.GridColumn51.Name = "GridColumn51"
        Me.GridColumn51.OptionsColumn.FixedWidth = True
        Me.GridColumn51.OptionsColumn.ReadOnly = True
        Me.GridColumn51.Visible = True
        Me.GridColumn51.VisibleIndex = 5
        Me.GridColumn51.Width = 60
        '
        'GridColumn52
        '
        Me.GridColumn52.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn52.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn52.Caption = "Commission"
        Me.GridColumn52.FieldName = "Comm"
        Me.GridColumn52.Name = "GridColumn52"
        Me.GridColumn52.OptionsColumn.FixedWidth = True
        Me.GridColumn52.OptionsColumn.ReadOnly = True
        Me.GridColumn52.Visible = True
        Me.GridColumn52.VisibleIndex = 6
        '
        'GridColumn53
        '
        Me.GridColumn53.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn53.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn53.Caption = "Accrued Int"
        Me.GridColumn53.FieldName = "AccInt"
        Me.GridColumn53.Name = "GridColumn53"
        Me.GridColumn53.OptionsColumn.FixedWidth = True
        Me.GridColumn53.OptionsColumn.ReadOnly = True
        Me.GridColumn53.Visible = True
        Me.GridColumn53.VisibleIndex = 7
        '
        'GridColumn54
        '
        Me.GridColumn54.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn54.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn54.Caption = "Other Fee"
        Me.GridColumn54.FieldName = "OFee"
        Me.GridColumn54.Name = "GridColumn54"
        Me.GridColumn54.OptionsColumn.FixedWidth = True
        Me.GridColumn54.OptionsColumn.ReadOnly = True
        Me.GridColumn54.Visible = True
        Me.GridColumn54.VisibleIndex = 8
        '
        'GridColumn55
        '
        Me.GridColumn55.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn55.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn55.Caption = "Tax"
        Me.GridColumn55.FieldName = "Tax"
        Me.GridColumn55.Name = "GridColumn55"
        Me.GridColumn55.OptionsColumn.AllowShowHide = False
        Me.GridColumn55.OptionsColumn.FixedWidth = True
        Me.GridColumn55.OptionsColumn.ReadOnly = True
        Me.GridColumn55.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn55.Width = 60
        '
        'GridColumn56
        '
        Me.GridColumn56.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn56.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn56.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn56.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn56.Caption = "Curr"
        Me.GridColumn56.FieldName = "Cur"
        Me.GridColumn56.Name = "GridColumn56"
        Me.GridColumn56.OptionsColumn.FixedWidth = True
        Me.GridColumn56.OptionsColumn.ReadOnly = True
        Me.GridColumn56.Visible = True
        Me.GridColumn56.VisibleIndex = 9
        Me.GridColumn56.Width = 40
        '
        'GridColumn57
        '
        Me.GridColumn57.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn57.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn57.Caption = "X-Rate"
        Me.GridColumn57.FieldName = "XRate"
        Me.GridColumn57.Name = "GridColumn57"
        Me.GridColumn57.OptionsColumn.FixedWidth = True
        Me.GridColumn57.OptionsColumn.ReadOnly = True
        Me.GridColumn57.Visible = True
        Me.GridColumn57.VisibleIndex = 10
        Me.GridColumn57.Width = 60
        '
        'GridColumn58
        '
        Me.GridColumn58.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn58.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn58.Caption = "Amount"
        Me.GridColumn58.DisplayFormat.FormatString = "n2"
        Me.GridColumn58.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn58.FieldName = "Amt"
        Me.GridColumn58.Name = "GridColumn58"
        Me.GridColumn58.OptionsColumn.FixedWidth = True
        Me.GridColumn58.OptionsColumn.ReadOnly = True
        Me.GridColumn58.Visible = True
        Me.GridColumn58.VisibleIndex = 11
        '
        'GridColumn59
        '
        Me.GridColumn59.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn59.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn59.Caption = "Base Amount"
        Me.GridColumn59.DisplayFormat.FormatString = "n2"
        Me.GridColumn59.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn59.FieldName = "BaseAmt"
        Me.GridColumn59.Name = "GridColumn59"
        Me.GridColumn59.OptionsColumn.FixedWidth = True
        Me.GridColumn59.OptionsColumn.ReadOnly = True
        Me.GridColumn59.Visible = True
        Me.GridColumn59.VisibleIndex = 12
        '
        'GridColumn60
        '
        Me.GridColumn60.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn60.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn60.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn60.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn60.Caption = "Expenses"
        Me.GridColumn60.DisplayFormat.FormatString = "n2"
        Me.GridColumn60.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn60.FieldName = "ExpAmt"
        Me.GridColumn60.Name = "GridColumn60"
        Me.GridColumn60.OptionsColumn.FixedWidth = True
        Me.GridColumn60.OptionsColumn.ReadOnly = True
        Me.GridColumn60.SummaryItem.DisplayFormat = "{0:n2}"
        Me.GridColumn60.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.GridColumn60.Visible = True
        Me.GridColumn60.VisibleIndex = 13
        '
        'tp9
        '
        Me.tp9.Controls.Add(Me.GridControl4)
        Me.tp9.Name = "tp9"
        Me.tp9.PageVisible = False
        Me.tp9.Size = New System.Drawing.Size(913, 532)
        Me.tp9.Text = "Fee"
        '
        'GridControl4
        '
        Me.GridControl4.DataSource = Me.TblRFeeBindingSource
        Me.GridControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl4.Location = New System.Drawing.Point(0, 0)
        Me.GridControl4.MainView = Me.GridView4
        Me.GridControl4.Name = "GridControl4"
        Me.GridControl4.Size = New System.Drawing.Size(913, 532)
        Me.GridControl4.TabIndex = 5
        Me.GridControl4.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView4})
        '
        'TblRFeeBindingSource
        '
        Me.TblRFeeBindingSource.DataMember = "tblR_Fee"
        Me.TblRFeeBindingSource.DataSource = Me.DsR_Fee
        '
        'DsR_Fee
        '
        Me.DsR_Fee.DataSetName = "dsR_Fee"
        Me.DsR_Fee.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView4
        '
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn61, Me.GridColumn62, Me.GridColumn63, Me.GridColumn64, Me.GridColumn65, Me.GridColumn66, Me.GridColumn67, Me.GridColumn68, Me.GridColumn69, Me.GridColumn70, Me.GridColumn71, Me.GridColumn72, Me.GridColumn73, Me.GridColumn74, Me.GridColumn75})
        Me.GridView4.GridControl = Me.GridControl4
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsCustomization.AllowFilter = False
        Me.GridView4.OptionsCustomization.AllowGroup = False
        Me.GridView4.OptionsView.ColumnAutoWidth = False
        Me.GridView4.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView4.OptionsView.ShowFooter = True
        Me.GridView4.OptionsView.ShowGroupPanel = False
        Me.GridView4.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn61, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn61
        '
        Me.GridColumn61.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn61.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn61.Caption = "Date"
        Me.GridColumn61.DisplayFormat.FormatString = "dd.MM.yy"
        Me.GridColumn61.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn61.FieldName = "TDate"
        Me.GridColumn61.Name = "GridColumn61"
        Me.GridColumn61.OptionsColumn.AllowEdit = False
        Me.GridColumn61.OptionsColumn.FixedWidth = True
        Me.GridColumn61.OptionsColumn.ReadOnly = True
        Me.GridColumn61.Visible = True
        Me.GridColumn61.VisibleIndex = 0
        Me.GridColumn61.Width = 55
        '
        'GridColumn62
        '
        Me.GridColumn62.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn62.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn62.Caption = "Portfolio"
        Me.GridColumn62.FieldName = "PF"
        Me.GridColumn62.Name = "GridColumn62"
        Me.GridColumn62.OptionsColumn.FixedWidth = True
        Me.GridColumn62.OptionsColumn.ReadOnly = True
        Me.GridColumn62.Visible = True
        Me.GridColumn62.VisibleIndex = 1
        '
        'GridColumn63
        '
        Me.GridColumn63.AppearanceCell.ForeColor = System.Drawing.Color.Red
        Me.GridColumn63.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn63.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn63.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn63.Caption = "Action"
        Me.GridColumn63.FieldName = "Action"
        Me.GridColumn63.Name = "GridColumn63"
        Me.GridColumn63.OptionsColumn.FixedWidth = True
        Me.GridColumn63.OptionsColumn.ReadOnly = True
        Me.GridColumn63.Visible = True
        Me.GridColumn63.VisibleIndex = 2
        Me.GridColumn63.Width = 60
        '
        'GridColumn64
        '
        Me.GridColumn64.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn64.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn64.FieldName = "Symbol"
        Me.GridColumn64.Name = "GridColumn64"
        Me.GridColumn64.OptionsColumn.FixedWidth = True
        Me.GridColumn64.OptionsColumn.ReadOnly = True
        Me.GridColumn64.Visible = True
        Me.GridColumn64.VisibleIndex = 3
        '
        'GridColumn65
        '
        Me.GridColumn65.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn65.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn65.Caption = "Quantity"
        Me.GridColumn65.FieldName = "Qty"
        Me.GridColumn65.Name = "GridColumn65"
        Me.GridColumn65.OptionsColumn.FixedWidth = True
        Me.GridColumn65.OptionsColumn.ReadOnly = True
        Me.GridColumn65.Visible = True
        Me.GridColumn65.VisibleIndex = 4
        Me.GridColumn65.Width = 60
        '
        'GridColumn66
        '
        Me.GridColumn66.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn66.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn66.Caption = "Price"
        Me.GridColumn66.FieldName = "Price"
        Me.GridColumn66.Name = "GridColumn66"
        Me.GridColumn66.OptionsColumn.FixedWidth = True
        Me.GridColumn66.OptionsColumn.ReadOnly = True
        Me.GridColumn66.Visible = True
        Me.GridColumn66.VisibleIndex = 5
        Me.GridColumn66.Width = 60
        '
        'GridColumn67
        '
        Me.GridColumn67.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn67.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn67.Caption = "Commission"
        Me.GridColumn67.FieldName = "Comm"
        Me.GridColumn67.Name = "GridColumn67"
        Me.GridColumn67.OptionsColumn.FixedWidth = True
        Me.GridColumn67.OptionsColumn.ReadOnly = True
        Me.GridColumn67.Visible = True
        Me.GridColumn67.VisibleIndex = 6
        '
        'GridColumn68
        '
        Me.GridColumn68.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn68.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn68.Caption = "Accrued Int"
        Me.GridColumn68.FieldName = "AccInt"
        Me.GridColumn68.Name = "GridColumn68"
        Me.GridColumn68.OptionsColumn.FixedWidth = True
        Me.GridColumn68.OptionsColumn.ReadOnly = True
        Me.GridColumn68.Visible = True
        Me.GridColumn68.VisibleIndex = 7
        '
        'GridColumn69
        '
        Me.GridColumn69.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn69.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn69.Caption = "Other Fee"
        Me.GridColumn69.FieldName = "OFee"
        Me.GridColumn69.Name = "GridColumn69"
        Me.GridColumn69.OptionsColumn.FixedWidth = True
        Me.GridColumn69.OptionsColumn.ReadOnly = True
        Me.GridColumn69.Visible = True
        Me.GridColumn69.VisibleIndex = 8
        '
        'GridColumn70
        '
        Me.GridColumn70.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn70.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn70.Caption = "Tax"
        Me.GridColumn70.FieldName = "Tax"
        Me.GridColumn70.Name = "GridColumn70"
        Me.GridColumn70.OptionsColumn.AllowShowHide = False
        Me.GridColumn70.OptionsColumn.FixedWidth = True
        Me.GridColumn70.OptionsColumn.ReadOnly = True
        Me.GridColumn70.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn70.Width = 60
        '
        'GridColumn71
        '
        Me.GridColumn71.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn71.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn71.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn71.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn71.Caption = "Curr"
        Me.GridColumn71.FieldName = "Cur"
        Me.GridColumn71.Name = "GridColumn71"
        Me.GridColumn71.OptionsColumn.FixedWidth = True
        Me.GridColumn71.OptionsColumn.ReadOnly = True
        Me.GridColumn71.Visible = True
        Me.GridColumn71.VisibleIndex = 9
        Me.GridColumn71.Width = 40
        '
        'GridColumn72
        '
        Me.GridColumn72.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn72.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn72.Caption = "X-Rate"
        Me.GridColumn72.FieldName = "XRate"
        Me.GridColumn72.Name = "GridColumn72"
        Me.GridColumn72.OptionsColumn.FixedWidth = True
        Me.GridColumn72.OptionsColumn.ReadOnly = True
        Me.GridColumn72.Visible = True
        Me.GridColumn72.VisibleIndex = 10
        Me.GridColumn72.Width = 60
        '
        'GridColumn73
        '
        Me.GridColumn73.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn73.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn73.Caption = "Amount"
        Me.GridColumn73.DisplayFormat.FormatString = "n2"
        Me.GridColumn73.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn73.FieldName = "Amt"
        Me.GridColumn73.Name = "GridColumn73"
        Me.GridColumn73.OptionsColumn.FixedWidth = True
        Me.GridColumn73.OptionsColumn.ReadOnly = True
        Me.GridColumn73.Visible = True
        Me.GridColumn73.VisibleIndex = 11
        '
        'GridColumn74
        '
        Me.GridColumn74.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn74.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn74.Caption = "Base Amount"
        Me.GridColumn74.DisplayFormat.FormatString = "n2"
        Me.GridColumn74.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn74.FieldName = "BaseAmt"
        Me.GridColumn74.Name = "GridColumn74"
        Me.GridColumn74.OptionsColumn.FixedWidth = True
        Me.GridColumn74.OptionsColumn.ReadOnly = True
        Me.GridColumn74.Visible = True
        Me.GridColumn74.VisibleIndex = 12
        '
        'GridColumn75
        '
        Me.GridColumn75.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn75.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn75.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn75.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn75.Caption = "Fees"
        Me.GridColumn75.DisplayFormat.FormatString = "n2"
        Me.GridColumn75.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn75.FieldName = "FeeAmt"
        Me.GridColumn75.Name = "GridColumn75"
        Me.GridColumn75.OptionsColumn.FixedWidth = True
        Me.GridColumn75.OptionsColumn.ReadOnly = True
        Me.GridColumn75.SummaryItem.DisplayFormat = "{0:n2}"
        Me.GridColumn75.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.GridColumn75.Visible = True
        Me.GridColumn75.VisibleIndex = 13
        '
        'tp10
        '
        Me.tp10.Controls.Add(Me.GridControl5)
        Me.tp10.Name = "tp10"
        Me.tp10.PageVisible = False
        Me.tp10.Size = New System.Drawing.Size(913, 532)
        Me.tp10.Text = "Fee Tax"
        '
        'GridControl5
        '
        Me.GridControl5.DataSource = Me.TblRFTBindingSource
        Me.GridControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl5.Location = New System.Drawing.Point(0, 0)
        Me.GridControl5.MainView = Me.GridView5
        Me.GridControl5.Name = "GridControl5"
        Me.GridControl5.Size = New System.Drawing.Size(913, 532)
        Me.GridControl5.TabIndex = 6
        Me.GridControl5.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView5})
        '
        'TblRFTBindingSource
        '
        Me.TblRFTBindingSource.DataMember = "tblR_FT"
        Me.TblRFTBindingSource.DataSource = Me.DsR_FT
        '
        'DsR_FT
        '
        Me.DsR_FT.DataSetName = "dsR_FT"
        Me.DsR_FT.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView5
        '
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn76, Me.GridColumn77, Me.GridColumn78, Me.GridColumn79, Me.GridColumn80, Me.GridColumn81, Me.GridColumn82, Me.GridColumn83, Me.GridColumn84, Me.GridColumn85, Me.GridColumn86, Me.GridColumn87, Me.GridColumn88, Me.GridColumn89, Me.GridColumn90})
        Me.GridView5.GridControl = Me.GridControl5
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsCustomization.AllowFilter = False
        Me.GridView5.OptionsCustomization.AllowGroup = False
        Me.GridView5.OptionsView.ColumnAutoWidth = False
        Me.GridView5.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView5.OptionsView.ShowFooter = True
        Me.GridView5.OptionsView.ShowGroupPanel = False
        Me.GridView5.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn76, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn76
        '
        Me.GridColumn76.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn76.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn76.Caption = "Date"
        Me.GridColumn76.DisplayFormat.FormatString = "dd.MM.yy"
        Me.GridColumn76.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn76.FieldName = "TDate"
        Me.GridColumn76.Name = "GridColumn76"
        Me.GridColumn76.OptionsColumn.AllowEdit = False
        Me.GridColumn76.OptionsColumn.FixedWidth = True
        Me.GridColumn76.OptionsColumn.ReadOnly = True
        Me.GridColumn76.Visible = True
        Me.GridColumn76.VisibleIndex = 0
        Me.GridColumn76.Width = 55
        '
        'GridColumn77
        '
        Me.GridColumn77.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn77.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn77.Caption = "Portfolio"
        Me.GridColumn77.FieldName = "PF"
        Me.GridColumn77.Name = "GridColumn77"
        Me.GridColumn77.OptionsColumn.FixedWidth = True
        Me.GridColumn77.OptionsColumn.ReadOnly = True
        Me.GridColumn77.Visible = True
        Me.GridColumn77.VisibleIndex = 1
        '
        'GridColumn78
        '
        Me.GridColumn78.AppearanceCell.ForeColor = System.Drawing.Color.Red
        Me.GridColumn78.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn78.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn78.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn78.Caption = "Action"
        Me.GridColumn78.FieldName = "Action"
        Me.GridColumn78.Name = "GridColumn78"
        Me.GridColumn78.OptionsColumn.FixedWidth = True
        Me.GridColumn78.OptionsColumn.ReadOnly = True
        Me.GridColumn78.Visible = True
        Me.GridColumn78.VisibleIndex = 2
        Me.GridColumn78.Width = 60
        '
        'GridColumn79
        '
        Me.GridColumn79.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn79.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn79.FieldName = "Symbol"
        Me.GridColumn79.Name = "GridColumn79"
        Me.GridColumn79.OptionsColumn.FixedWidth = True
        Me.GridColumn79.OptionsColumn.ReadOnly = True
        Me.GridColumn79.Visible = True
        Me.GridColumn79.VisibleIndex = 3
        '
        'GridColumn80
        '
        Me.GridColumn80.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn80.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn80.Caption = "Quantity"
        Me.GridColumn80.FieldName = "Qty"
        Me.GridColumn80.Name = "GridColumn80"
        Me.GridColumn80.OptionsColumn.FixedWidth = True
        Me.GridColumn80.OptionsColumn.ReadOnly = True
        Me.GridColumn80.Visible = True
        Me.GridColumn80.VisibleIndex = 4
        Me.GridColumn80.Width = 60
        '
        'GridColumn81
        '
        Me.GridColumn81.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn81.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn81.Caption = "Price"
        Me.GridColumn81.FieldName = "Price"
    End Sub

End Class
