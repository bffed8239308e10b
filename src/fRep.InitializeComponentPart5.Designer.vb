Partial Class fRep
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fRep))
        '
        'GridColumn81
        '
        Me.GridColumn81.Name = "GridColumn81"
        Me.GridColumn81.OptionsColumn.FixedWidth = True
        Me.GridColumn81.OptionsColumn.ReadOnly = True
        Me.GridColumn81.Visible = True
        Me.GridColumn81.VisibleIndex = 5
        Me.GridColumn81.Width = 60
        '
        'GridColumn82
        '
        Me.GridColumn82.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn82.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn82.Caption = "Commission"
        Me.GridColumn82.FieldName = "Comm"
        Me.GridColumn82.Name = "GridColumn82"
        Me.GridColumn82.OptionsColumn.FixedWidth = True
        Me.GridColumn82.OptionsColumn.ReadOnly = True
        Me.GridColumn82.Visible = True
        Me.GridColumn82.VisibleIndex = 6
        '
        'GridColumn83
        '
        Me.GridColumn83.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn83.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn83.Caption = "Accrued Int"
        Me.GridColumn83.FieldName = "AccInt"
        Me.GridColumn83.Name = "GridColumn83"
        Me.GridColumn83.OptionsColumn.FixedWidth = True
        Me.GridColumn83.OptionsColumn.ReadOnly = True
        Me.GridColumn83.Visible = True
        Me.GridColumn83.VisibleIndex = 7
        '
        'GridColumn84
        '
        Me.GridColumn84.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn84.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn84.Caption = "Other Fee"
        Me.GridColumn84.FieldName = "OFee"
        Me.GridColumn84.Name = "GridColumn84"
        Me.GridColumn84.OptionsColumn.FixedWidth = True
        Me.GridColumn84.OptionsColumn.ReadOnly = True
        Me.GridColumn84.Visible = True
        Me.GridColumn84.VisibleIndex = 8
        '
        'GridColumn85
        '
        Me.GridColumn85.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn85.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn85.Caption = "Tax"
        Me.GridColumn85.FieldName = "Tax"
        Me.GridColumn85.Name = "GridColumn85"
        Me.GridColumn85.OptionsColumn.AllowShowHide = False
        Me.GridColumn85.OptionsColumn.FixedWidth = True
        Me.GridColumn85.OptionsColumn.ReadOnly = True
        Me.GridColumn85.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn85.Width = 60
        '
        'GridColumn86
        '
        Me.GridColumn86.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn86.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn86.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn86.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn86.Caption = "Curr"
        Me.GridColumn86.FieldName = "Cur"
        Me.GridColumn86.Name = "GridColumn86"
        Me.GridColumn86.OptionsColumn.FixedWidth = True
        Me.GridColumn86.OptionsColumn.ReadOnly = True
        Me.GridColumn86.Visible = True
        Me.GridColumn86.VisibleIndex = 9
        Me.GridColumn86.Width = 40
        '
        'GridColumn87
        '
        Me.GridColumn87.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn87.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn87.Caption = "X-Rate"
        Me.GridColumn87.FieldName = "XRate"
        Me.GridColumn87.Name = "GridColumn87"
        Me.GridColumn87.OptionsColumn.FixedWidth = True
        Me.GridColumn87.OptionsColumn.ReadOnly = True
        Me.GridColumn87.Visible = True
        Me.GridColumn87.VisibleIndex = 10
        Me.GridColumn87.Width = 60
        '
        'GridColumn88
        '
        Me.GridColumn88.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn88.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn88.Caption = "Amount"
        Me.GridColumn88.DisplayFormat.FormatString = "n2"
        Me.GridColumn88.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn88.FieldName = "Amt"
        Me.GridColumn88.Name = "GridColumn88"
        Me.GridColumn88.OptionsColumn.FixedWidth = True
        Me.GridColumn88.OptionsColumn.ReadOnly = True
        Me.GridColumn88.Visible = True
        Me.GridColumn88.VisibleIndex = 11
        '
        'GridColumn89
        '
        Me.GridColumn89.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn89.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn89.Caption = "Base Amount"
        Me.GridColumn89.DisplayFormat.FormatString = "n2"
        Me.GridColumn89.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn89.FieldName = "BaseAmt"
        Me.GridColumn89.Name = "GridColumn89"
        Me.GridColumn89.OptionsColumn.FixedWidth = True
        Me.GridColumn89.OptionsColumn.ReadOnly = True
        Me.GridColumn89.Visible = True
        Me.GridColumn89.VisibleIndex = 12
        '
        'GridColumn90
        '
        Me.GridColumn90.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn90.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn90.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn90.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn90.Caption = "Tax"
        Me.GridColumn90.DisplayFormat.FormatString = "n2"
        Me.GridColumn90.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn90.FieldName = "FTAmt"
        Me.GridColumn90.Name = "GridColumn90"
        Me.GridColumn90.OptionsColumn.FixedWidth = True
        Me.GridColumn90.OptionsColumn.ReadOnly = True
        Me.GridColumn90.SummaryItem.DisplayFormat = "{0:n2}"
        Me.GridColumn90.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.GridColumn90.Visible = True
        Me.GridColumn90.VisibleIndex = 13
        '
        'tp11
        '
        Me.tp11.Controls.Add(Me.GridControl6)
        Me.tp11.Name = "tp11"
        Me.tp11.PageVisible = False
        Me.tp11.Size = New System.Drawing.Size(913, 532)
        Me.tp11.Text = "Tax"
        '
        'GridControl6
        '
        Me.GridControl6.DataSource = Me.TblRTaxBindingSource
        Me.GridControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl6.Location = New System.Drawing.Point(0, 0)
        Me.GridControl6.MainView = Me.GridView6
        Me.GridControl6.Name = "GridControl6"
        Me.GridControl6.Size = New System.Drawing.Size(913, 532)
        Me.GridControl6.TabIndex = 7
        Me.GridControl6.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView6})
        '
        'TblRTaxBindingSource
        '
        Me.TblRTaxBindingSource.DataMember = "tblR_Tax"
        Me.TblRTaxBindingSource.DataSource = Me.DsR_Tax
        '
        'DsR_Tax
        '
        Me.DsR_Tax.DataSetName = "dsR_Tax"
        Me.DsR_Tax.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView6
        '
        Me.GridView6.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn91, Me.GridColumn92, Me.GridColumn93, Me.GridColumn94, Me.GridColumn95, Me.GridColumn96, Me.GridColumn97, Me.GridColumn98, Me.GridColumn99, Me.GridColumn100, Me.GridColumn101, Me.GridColumn102, Me.GridColumn103, Me.GridColumn104, Me.GridColumn105})
        Me.GridView6.GridControl = Me.GridControl6
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsCustomization.AllowFilter = False
        Me.GridView6.OptionsCustomization.AllowGroup = False
        Me.GridView6.OptionsView.ColumnAutoWidth = False
        Me.GridView6.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView6.OptionsView.ShowFooter = True
        Me.GridView6.OptionsView.ShowGroupPanel = False
        Me.GridView6.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn91, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn91
        '
        Me.GridColumn91.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn91.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn91.Caption = "Date"
        Me.GridColumn91.DisplayFormat.FormatString = "dd.MM.yy"
        Me.GridColumn91.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn91.FieldName = "TDate"
        Me.GridColumn91.Name = "GridColumn91"
        Me.GridColumn91.OptionsColumn.AllowEdit = False
        Me.GridColumn91.OptionsColumn.FixedWidth = True
        Me.GridColumn91.OptionsColumn.ReadOnly = True
        Me.GridColumn91.Visible = True
        Me.GridColumn91.VisibleIndex = 0
        Me.GridColumn91.Width = 55
        '
        'GridColumn92
        '
        Me.GridColumn92.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn92.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn92.Caption = "Portfolio"
        Me.GridColumn92.FieldName = "PF"
        Me.GridColumn92.Name = "GridColumn92"
        Me.GridColumn92.OptionsColumn.FixedWidth = True
        Me.GridColumn92.OptionsColumn.ReadOnly = True
        Me.GridColumn92.Visible = True
        Me.GridColumn92.VisibleIndex = 1
        '
        'GridColumn93
        '
        Me.GridColumn93.AppearanceCell.ForeColor = System.Drawing.Color.Red
        Me.GridColumn93.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn93.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn93.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn93.Caption = "Action"
        Me.GridColumn93.FieldName = "Action"
        Me.GridColumn93.Name = "GridColumn93"
        Me.GridColumn93.OptionsColumn.FixedWidth = True
        Me.GridColumn93.OptionsColumn.ReadOnly = True
        Me.GridColumn93.Visible = True
        Me.GridColumn93.VisibleIndex = 2
        Me.GridColumn93.Width = 60
        '
        'GridColumn94
        '
        Me.GridColumn94.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn94.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn94.FieldName = "Symbol"
        Me.GridColumn94.Name = "GridColumn94"
        Me.GridColumn94.OptionsColumn.FixedWidth = True
        Me.GridColumn94.OptionsColumn.ReadOnly = True
        Me.GridColumn94.Visible = True
        Me.GridColumn94.VisibleIndex = 3
        '
        'GridColumn95
        '
        Me.GridColumn95.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn95.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn95.Caption = "Quantity"
        Me.GridColumn95.FieldName = "Qty"
        Me.GridColumn95.Name = "GridColumn95"
        Me.GridColumn95.OptionsColumn.FixedWidth = True
        Me.GridColumn95.OptionsColumn.ReadOnly = True
        Me.GridColumn95.Visible = True
        Me.GridColumn95.VisibleIndex = 4
        Me.GridColumn95.Width = 60
        '
        'GridColumn96
        '
        Me.GridColumn96.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn96.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn96.Caption = "Price"
        Me.GridColumn96.FieldName = "Price"
        Me.GridColumn96.Name = "GridColumn96"
        Me.GridColumn96.OptionsColumn.FixedWidth = True
        Me.GridColumn96.OptionsColumn.ReadOnly = True
        Me.GridColumn96.Visible = True
        Me.GridColumn96.VisibleIndex = 5
        Me.GridColumn96.Width = 60
        '
        'GridColumn97
        '
        Me.GridColumn97.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn97.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn97.Caption = "Commission"
        Me.GridColumn97.FieldName = "Comm"
        Me.GridColumn97.Name = "GridColumn97"
        Me.GridColumn97.OptionsColumn.FixedWidth = True
        Me.GridColumn97.OptionsColumn.ReadOnly = True
        Me.GridColumn97.Visible = True
        Me.GridColumn97.VisibleIndex = 6
        '
        'GridColumn98
        '
        Me.GridColumn98.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn98.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn98.Caption = "Accrued Int"
        Me.GridColumn98.FieldName = "AccInt"
        Me.GridColumn98.Name = "GridColumn98"
        Me.GridColumn98.OptionsColumn.FixedWidth = True
        Me.GridColumn98.OptionsColumn.ReadOnly = True
        Me.GridColumn98.Visible = True
        Me.GridColumn98.VisibleIndex = 7
        '
        'GridColumn99
        '
        Me.GridColumn99.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn99.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn99.Caption = "Other Fee"
        Me.GridColumn99.FieldName = "OFee"
        Me.GridColumn99.Name = "GridColumn99"
        Me.GridColumn99.OptionsColumn.FixedWidth = True
        Me.GridColumn99.OptionsColumn.ReadOnly = True
        Me.GridColumn99.Visible = True
        Me.GridColumn99.VisibleIndex = 8
        '
        'GridColumn100
        '
        Me.GridColumn100.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn100.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn100.Caption = "Tax"
        Me.GridColumn100.FieldName = "Tax"
        Me.GridColumn100.Name = "GridColumn100"
        Me.GridColumn100.OptionsColumn.AllowShowHide = False
        Me.GridColumn100.OptionsColumn.FixedWidth = True
        Me.GridColumn100.OptionsColumn.ReadOnly = True
        Me.GridColumn100.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn100.Width = 60
        '
        'GridColumn101
        '
        Me.GridColumn101.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn101.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn101.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn101.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn101.Caption = "Curr"
        Me.GridColumn101.FieldName = "Cur"
        Me.GridColumn101.Name = "GridColumn101"
        Me.GridColumn101.OptionsColumn.FixedWidth = True
        Me.GridColumn101.OptionsColumn.ReadOnly = True
        Me.GridColumn101.Visible = True
        Me.GridColumn101.VisibleIndex = 9
        Me.GridColumn101.Width = 40
        '
        'GridColumn102
        '
        Me.GridColumn102.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn102.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn102.Caption = "X-Rate"
        Me.GridColumn102.FieldName = "XRate"
        Me.GridColumn102.Name = "GridColumn102"
        Me.GridColumn102.OptionsColumn.FixedWidth = True
        Me.GridColumn102.OptionsColumn.ReadOnly = True
        Me.GridColumn102.Visible = True
        Me.GridColumn102.VisibleIndex = 10
        Me.GridColumn102.Width = 60
        '
        'GridColumn103
        '
        Me.GridColumn103.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn103.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn103.Caption = "Amount"
        Me.GridColumn103.DisplayFormat.FormatString = "n2"
        Me.GridColumn103.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn103.FieldName = "Amt"
        Me.GridColumn103.Name = "GridColumn103"
        Me.GridColumn103.OptionsColumn.FixedWidth = True
        Me.GridColumn103.OptionsColumn.ReadOnly = True
        Me.GridColumn103.Visible = True
        Me.GridColumn103.VisibleIndex = 11
        '
        'GridColumn104
        '
        Me.GridColumn104.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn104.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn104.Caption = "Base Amount"
        Me.GridColumn104.DisplayFormat.FormatString = "n2"
        Me.GridColumn104.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn104.FieldName = "BaseAmt"
        Me.GridColumn104.Name = "GridColumn104"
        Me.GridColumn104.OptionsColumn.FixedWidth = True
        Me.GridColumn104.OptionsColumn.ReadOnly = True
        Me.GridColumn104.Visible = True
        Me.GridColumn104.VisibleIndex = 12
        '
        'GridColumn105
        '
        Me.GridColumn105.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn105.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn105.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn105.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn105.Caption = "Tax"
        Me.GridColumn105.DisplayFormat.FormatString = "n2"
        Me.GridColumn105.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn105.FieldName = "TaxAmt"
        Me.GridColumn105.Name = "GridColumn105"
        Me.GridColumn105.OptionsColumn.FixedWidth = True
        Me.GridColumn105.OptionsColumn.ReadOnly = True
        Me.GridColumn105.SummaryItem.DisplayFormat = "{0:n2}"
        Me.GridColumn105.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.GridColumn105.Visible = True
        Me.GridColumn105.VisibleIndex = 13
        '
        'tp14
        '
        Me.tp14.Controls.Add(Me.GridControl9)
        Me.tp14.Name = "tp14"
        Me.tp14.Size = New System.Drawing.Size(913, 532)
        Me.tp14.Text = "Cost Base Adj"
        '
        'GridControl9
        '
        Me.GridControl9.DataSource = Me.TblRCBABindingSource
        Me.GridControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl9.Location = New System.Drawing.Point(0, 0)
        Me.GridControl9.MainView = Me.GridView9
        Me.GridControl9.Name = "GridControl9"
        Me.GridControl9.Size = New System.Drawing.Size(913, 532)
        Me.GridControl9.TabIndex = 4
        Me.GridControl9.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView9})
        '
        'TblRCBABindingSource
        '
        Me.TblRCBABindingSource.DataMember = "tblR_CBA"
        Me.TblRCBABindingSource.DataSource = Me.DsR_CBA
        '
        'DsR_CBA
        '
        Me.DsR_CBA.DataSetName = "dsR_CBA"
        Me.DsR_CBA.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView9
        '
        Me.GridView9.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn153, Me.GridColumn154, Me.GridColumn155, Me.GridColumn156, Me.GridColumn157, Me.GridColumn158, Me.GridColumn159, Me.GridColumn160, Me.GridColumn161, Me.GridColumn162, Me.GridColumn163, Me.GridColumn164, Me.GridColumn165, Me.GridColumn166, Me.GridColumn167})
        Me.GridView9.GridControl = Me.GridControl9
        Me.GridView9.Name = "GridView9"
        Me.GridView9.OptionsCustomization.AllowFilter = False
        Me.GridView9.OptionsCustomization.AllowGroup = False
        Me.GridView9.OptionsView.ColumnAutoWidth = False
        Me.GridView9.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView9.OptionsView.ShowFooter = True
        Me.GridView9.OptionsView.ShowGroupPanel = False
        Me.GridView9.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn153, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn153
        '
        Me.GridColumn153.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn153.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn153.Caption = "Date"
        Me.GridColumn153.DisplayFormat.FormatString = "dd.MM.yy"
        Me.GridColumn153.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn153.FieldName = "TDate"
        Me.GridColumn153.Name = "GridColumn153"
        Me.GridColumn153.OptionsColumn.AllowEdit = False
        Me.GridColumn153.OptionsColumn.FixedWidth = True
        Me.GridColumn153.OptionsColumn.ReadOnly = True
        Me.GridColumn153.Visible = True
        Me.GridColumn153.VisibleIndex = 0
        Me.GridColumn153.Width = 55
        '
        'GridColumn154
        '
        Me.GridColumn154.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn154.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn154.Caption = "Portfolio"
        Me.GridColumn154.FieldName = "PF"
        Me.GridColumn154.Name = "GridColumn154"
        Me.GridColumn154.OptionsColumn.FixedWidth = True
        Me.GridColumn154.OptionsColumn.ReadOnly = True
        Me.GridColumn154.Visible = True
        Me.GridColumn154.VisibleIndex = 1
        '
        'GridColumn155
        '
        Me.GridColumn155.AppearanceCell.ForeColor = System.Drawing.Color.Red
        Me.GridColumn155.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn155.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn155.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn155.Caption = "Action"
        Me.GridColumn155.FieldName = "Action"
        Me.GridColumn155.Name = "GridColumn155"
        Me.GridColumn155.OptionsColumn.FixedWidth = True
        Me.GridColumn155.OptionsColumn.ReadOnly = True
        Me.GridColumn155.Visible = True
        Me.GridColumn155.VisibleIndex = 2
        Me.GridColumn155.Width = 60
        '
        'GridColumn156
        '
        Me.GridColumn156.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn156.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn156.FieldName = "Symbol"
        Me.GridColumn156.Name = "GridColumn156"
        Me.GridColumn156.OptionsColumn.FixedWidth = True
        Me.GridColumn156.OptionsColumn.ReadOnly = True
        Me.GridColumn156.Visible = True
        Me.GridColumn156.VisibleIndex = 3
        '
        'GridColumn157
        '
        Me.GridColumn157.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn157.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn157.Caption = "Quantity"
        Me.GridColumn157.FieldName = "Qty"
        Me.GridColumn157.Name = "GridColumn157"
        Me.GridColumn157.OptionsColumn.FixedWidth = True
        Me.GridColumn157.OptionsColumn.ReadOnly = True
        Me.GridColumn157.Visible = True
        Me.GridColumn157.VisibleIndex = 4
        Me.GridColumn157.Width = 60
        '
        'GridColumn158
        '
        Me.GridColumn158.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn158.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn158.Caption = "Price"
        Me.GridColumn158.FieldName = "Price"
        Me.GridColumn158.Name = "GridColumn158"
        Me.GridColumn158.OptionsColumn.FixedWidth = True
        Me.GridColumn158.OptionsColumn.ReadOnly = True
        Me.GridColumn158.Visible = True
        Me.GridColumn158.VisibleIndex = 5
        Me.GridColumn158.Width = 60
        '
        'GridColumn159
        '
        Me.GridColumn159.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn159.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn159.Caption = "Commission"
        Me.GridColumn159.FieldName = "Comm"
        Me.GridColumn159.Name = "GridColumn159"
        Me.GridColumn159.OptionsColumn.FixedWidth = True
        Me.GridColumn159.OptionsColumn.ReadOnly = True
        Me.GridColumn159.Visible = True
        Me.GridColumn159.VisibleIndex = 6
        '
        'GridColumn160
        '
        Me.GridColumn160.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn160.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn160.Caption = "Accrued Int"
        Me.GridColumn160.FieldName = "AccInt"
        Me.GridColumn160.Name = "GridColumn160"
        Me.GridColumn160.OptionsColumn.FixedWidth = True
        Me.GridColumn160.OptionsColumn.ReadOnly = True
        Me.GridColumn160.Visible = True
        Me.GridColumn160.VisibleIndex = 7
        '
        'GridColumn161
        '
        Me.GridColumn161.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn161.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn161.Caption = "Other Fee"
        Me.GridColumn161.FieldName = "OFee"
        Me.GridColumn161.Name = "GridColumn161"
        Me.GridColumn161.OptionsColumn.FixedWidth = True
        Me.GridColumn161.OptionsColumn.ReadOnly = True
        Me.GridColumn161.Visible = True
        Me.GridColumn161.VisibleIndex = 8
        '
        'GridColumn162
        '
        Me.GridColumn162.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn162.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn162.Caption = "Tax"
        Me.GridColumn162.FieldName = "Tax"
        Me.GridColumn162.Name = "GridColumn162"
        Me.GridColumn162.OptionsColumn.AllowShowHide = False
        Me.GridColumn162.OptionsColumn.FixedWidth = True
        Me.GridColumn162.OptionsColumn.ReadOnly = True
        Me.GridColumn162.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn162.Width = 60
        '
        'GridColumn163
        '
        Me.GridColumn163.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn163.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn163.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn163.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn163.Caption = "Curr"
        Me.GridColumn163.FieldName = "Cur"
        Me.GridColumn163.Name = "GridColumn163"
        Me.GridColumn163.OptionsColumn.FixedWidth = True
        Me.GridColumn163.OptionsColumn.ReadOnly = True
        Me.GridColumn163.Visible = True
        Me.GridColumn163.VisibleIndex = 9
        Me.GridColumn163.Width = 40
        '
        'GridColumn164
        '
        Me.GridColumn164.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn164.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn164.Caption = "X-Rate"
        Me.GridColumn164.FieldName = "XRate"
        Me.GridColumn164.Name = "GridColumn164"
        Me.GridColumn164.OptionsColumn.FixedWidth = True
        Me.GridColumn164.OptionsColumn.ReadOnly = True
        Me.GridColumn164.Visible = True
        Me.GridColumn164.VisibleIndex = 10
        Me.GridColumn164.Width = 60
        '
        'GridColumn165
        '
        Me.GridColumn165.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn165.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn165.Caption = "Amount"
        Me.GridColumn165.DisplayFormat.FormatString = "n2"
        Me.GridColumn165.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn165.FieldName = "Amt"
        Me.GridColumn165.Name = "GridColumn165"
        Me.GridColumn165.OptionsColumn.FixedWidth = True
        Me.GridColumn165.OptionsColumn.ReadOnly = True
        Me.GridColumn165.Visible = True
        Me.GridColumn165.VisibleIndex = 11
        '
        'GridColumn166
        '
        Me.GridColumn166.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn166.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn166.Caption = "Base Amount"
        Me.GridColumn166.DisplayFormat.FormatString = "n2"
        Me.GridColumn166.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn166.FieldName = "BaseAmt"
        Me.GridColumn166.Name = "GridColumn166"
        Me.GridColumn166.OptionsColumn.FixedWidth = True
        Me.GridColumn166.OptionsColumn.ReadOnly = True
        Me.GridColumn166.Visible = True
        Me.GridColumn166.VisibleIndex = 12
        '
        'GridColumn167
        '
        Me.GridColumn167.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn167.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn167.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn167.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn167.Caption = "Cost Base Adj"
        Me.GridColumn167.DisplayFormat.FormatString = "n2"
        Me.GridColumn167.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn167.FieldName = "CBAAmt"
        Me.GridColumn167.Name = "GridColumn167"
        Me.GridColumn167.OptionsColumn.FixedWidth = True
        Me.GridColumn167.OptionsColumn.ReadOnly = True
        Me.GridColumn167.SummaryItem.DisplayFormat = "{0:n2}"
        Me.GridColumn167.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.GridColumn167.Visible = True
        Me.GridColumn167.VisibleIndex = 13
        '
        'tp12
        '
        Me.tp12.Controls.Add(Me.GridControl7)
        Me.tp12.Name = "tp12"
        Me.tp12.PageVisible = False
        Me.tp12.Size = New System.Drawing.Size(913, 532)
        Me.tp12.Text = "Commissions"
        '
        'GridControl7
        '
        Me.GridControl7.DataSource = Me.TblRCommBindingSource
        Me.GridControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl7.Location = New System.Drawing.Point(0, 0)
        Me.GridControl7.MainView = Me.GridView7
        Me.GridControl7.Name = "GridControl7"
        Me.GridControl7.Size = New System.Drawing.Size(913, 532)
        Me.GridControl7.TabIndex = 8
        Me.GridControl7.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView7})
        '
        'TblRCommBindingSource
        '
        Me.TblRCommBindingSource.DataMember = "tblR_Comm"
        Me.TblRCommBindingSource.DataSource = Me.DsR_Comm
        '
        'DsR_Comm
        '
        Me.DsR_Comm.DataSetName = "dsR_Comm"
        Me.DsR_Comm.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView7
        '
        Me.GridView7.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn106, Me.GridColumn107, Me.GridColumn108, Me.GridColumn109, Me.GridColumn110, Me.GridColumn111, Me.GridColumn112, Me.GridColumn113, Me.GridColumn114, Me.GridColumn115, Me.GridColumn116, Me.GridColumn117, Me.GridColumn118, Me.GridColumn119, Me.GridColumn120})
        Me.GridView7.GridControl = Me.GridControl7
        Me.GridView7.Name = "GridView7"
        Me.GridView7.OptionsCustomization.AllowFilter = False
        Me.GridView7.OptionsCustomization.AllowGroup = False
        Me.GridView7.OptionsView.ColumnAutoWidth = False
        Me.GridView7.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView7.OptionsView.ShowFooter = True
        Me.GridView7.OptionsView.ShowGroupPanel = False
        Me.GridView7.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn106, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn106
        '
        Me.GridColumn106.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn106.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn106.Caption = "Date"
        Me.GridColumn106.DisplayFormat.FormatString = "dd.MM.yy"
        Me.GridColumn106.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn106.FieldName = "TDate"
        Me.GridColumn106.Name = "GridColumn106"
        Me.GridColumn106.OptionsColumn.AllowEdit = False
        Me.GridColumn106.OptionsColumn.FixedWidth = True
        Me.GridColumn106.OptionsColumn.ReadOnly = True
        Me.GridColumn106.Visible = True
        Me.GridColumn106.VisibleIndex = 0
        Me.GridColumn106.Width = 55
        '
        'GridColumn107
        '
        Me.GridColumn107.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn107.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn107.Caption = "Portfolio"
        Me.GridColumn107.FieldName = "PF"
        Me.GridColumn107.Name = "GridColumn107"
        Me.GridColumn107.OptionsColumn.FixedWidth = True
        Me.GridColumn107.OptionsColumn.ReadOnly = True
        Me.GridColumn107.Visible = True
        Me.GridColumn107.VisibleIndex = 1
        '
        'GridColumn108
        '
        Me.GridColumn108.AppearanceCell.ForeColor = System.Drawing.Color.Red
        Me.GridColumn108.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn108.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn108.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn108.Caption = "Action"
        Me.GridColumn108.FieldName = "Action"
        Me.GridColumn108.Name = "GridColumn108"
        Me.GridColumn108.OptionsColumn.FixedWidth = True
        Me.GridColumn108.OptionsColumn.ReadOnly = True
        Me.GridColumn108.Visible = True
        Me.GridColumn108.VisibleIndex = 2
        Me.GridColumn108.Width = 60
        '
        'GridColumn109
        '
        Me.GridColumn109.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn109.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn109.FieldName = "Symbol"
        Me.GridColumn109.Name = "GridColumn109"
        Me.GridColumn109.OptionsColumn.FixedWidth = True
        Me.GridColumn109.OptionsColumn.ReadOnly = True
        Me.GridColumn109.Visible = True
        Me.GridColumn109.VisibleIndex = 3
        '
        'GridColumn110
        '
        Me.GridColumn110.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn110.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn110.Caption = "Quantity"
        Me.GridColumn110.FieldName = "Qty"
        Me.GridColumn110.Name = "GridColumn110"
        Me.GridColumn110.OptionsColumn.FixedWidth = True
        Me.GridColumn110.OptionsColumn.ReadOnly = True
        Me.GridColumn110.Visible = True
        Me.GridColumn110.VisibleIndex = 4
        Me.GridColumn110.Width = 60
        '
        'GridColumn111
        '
        Me.GridColumn111.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn111.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn111.Caption = "Price"
        Me.GridColumn111.FieldName = "Price"
        Me.GridColumn111.Name = "GridColumn111"
        Me.GridColumn111.OptionsColumn.FixedWidth = True
        Me.GridColumn111.OptionsColumn.ReadOnly = True
        Me.GridColumn111.Visible = True
        Me.GridColumn111.VisibleIndex = 5
        Me.GridColumn111.Width = 60
        '
        'GridColumn112
        '
        Me.GridColumn112.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn112.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn112.Caption = "Commission"
        Me.GridColumn112.FieldName = "Comm"
        Me.GridColumn112.Name = "GridColumn112"
        Me.GridColumn112.OptionsColumn.FixedWidth = True
        Me.GridColumn112.OptionsColumn.ReadOnly = True
        Me.GridColumn112.Visible = True
        Me.GridColumn112.VisibleIndex = 6
        '
        'GridColumn113
        '
        Me.GridColumn113.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn113.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn113.Caption = "Accrued Int"
        Me.GridColumn113.FieldName = "AccInt"
        Me.GridColumn113.Name = "GridColumn113"
        Me.GridColumn113.OptionsColumn.FixedWidth = True
        Me.GridColumn113.OptionsColumn.ReadOnly = True
        Me.GridColumn113.Visible = True
        Me.GridColumn113.VisibleIndex = 7
        '
        'GridColumn114
        '
        Me.GridColumn114.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn114.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn114.Caption = "Other Fee"
        Me.GridColumn114.FieldName = "OFee"
        Me.GridColumn114.Name = "GridColumn114"
        Me.GridColumn114.OptionsColumn.FixedWidth = True
        Me.GridColumn114.OptionsColumn.ReadOnly = True
        Me.GridColumn114.Visible = True
        Me.GridColumn114.VisibleIndex = 8
        '
        'GridColumn115
        '
        Me.GridColumn115.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn115.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn115.Caption = "Tax"
        Me.GridColumn115.FieldName = "Tax"
        Me.GridColumn115.Name = "GridColumn115"
        Me.GridColumn115.OptionsColumn.AllowShowHide = False
        Me.GridColumn115.OptionsColumn.FixedWidth = True
        Me.GridColumn115.OptionsColumn.ReadOnly = True
        Me.GridColumn115.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn115.Width = 60
        '
        'GridColumn116
        '
        Me.GridColumn116.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn116.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn116.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn116.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn116.Caption = "Curr"
        Me.GridColumn116.FieldName = "Cur"
        Me.GridColumn116.Name = "GridColumn116"
        Me.GridColumn116.OptionsColumn.FixedWidth = True
        Me.GridColumn116.OptionsColumn.ReadOnly = True
        Me.GridColumn116.Visible = True
        Me.GridColumn116.VisibleIndex = 9
        Me.GridColumn116.Width = 40
        '
        'GridColumn117
        '
        Me.GridColumn117.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn117.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn117.Caption = "X-Rate"
        Me.GridColumn117.FieldName = "XRate"
        Me.GridColumn117.Name = "GridColumn117"
        Me.GridColumn117.OptionsColumn.FixedWidth = True
        Me.GridColumn117.OptionsColumn.ReadOnly = True
        Me.GridColumn117.Visible = True
        Me.GridColumn117.VisibleIndex = 10
        Me.GridColumn117.Width = 60
        '
        'GridColumn118
        '
        Me.GridColumn118.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn118.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn118.Caption = "Amount"
        Me.GridColumn118.DisplayFormat.FormatString = "n2"
        Me.GridColumn118.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn118.FieldName = "Amt"
        Me.GridColumn118.Name = "GridColumn118"
        Me.GridColumn118.OptionsColumn.FixedWidth = True
        Me.GridColumn118.OptionsColumn.ReadOnly = True
        Me.GridColumn118.Visible = True
        Me.GridColumn118.VisibleIndex = 11
        '
        'GridColumn119
        '
        Me.GridColumn119.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn119.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn119.Caption = "Base Amount"
        Me.GridColumn119.DisplayFormat.FormatString = "n2"
        Me.GridColumn119.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn119.FieldName = "BaseAmt"
        Me.GridColumn119.Name = "GridColumn119"
        Me.GridColumn119.OptionsColumn.FixedWidth = True
        Me.GridColumn119.OptionsColumn.ReadOnly = True
        Me.GridColumn119.Visible = True
        Me.GridColumn119.VisibleIndex = 12
        '
        'GridColumn120
        '
        Me.GridColumn120.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn120.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn120.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn120.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn120.Caption = "Commission"
        Me.GridColumn120.DisplayFormat.FormatString = "n2"
        Me.GridColumn120.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn120.FieldName = "CommAmt"
        Me.GridColumn120.Name = "GridColumn120"
        Me.GridColumn120.OptionsColumn.FixedWidth = True
        Me.GridColumn120.OptionsColumn.ReadOnly = True
        Me.GridColumn120.SummaryItem.DisplayFormat = "{0:n2}"
        Me.GridColumn120.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.GridColumn120.Visible = True
        Me.GridColumn120.VisibleIndex = 13
        '
        'tp13
        '
        Me.tp13.Controls.Add(Me.GridControl8)
        Me.tp13.Name = "tp13"
        Me.tp13.PageVisible = False
        Me.tp13.Size = New System.Drawing.Size(913, 532)
        Me.tp13.Text = "Oth.Fees"
        '
        'GridControl8
        '
        Me.GridControl8.DataSource = Me.TblROFBindingSource
        Me.GridControl8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl8.Location = New System.Drawing.Point(0, 0)
        Me.GridControl8.MainView = Me.GridView8
        Me.GridControl8.Name = "GridControl8"
        Me.GridControl8.Size = New System.Drawing.Size(913, 532)
        Me.GridControl8.TabIndex = 9
        Me.GridControl8.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView8})
        '
        'TblROFBindingSource
        '
        Me.TblROFBindingSource.DataMember = "tblR_OF"
        Me.TblROFBindingSource.DataSource = Me.DsR_OF
        '
        'DsR_OF
        '
        Me.DsR_OF.DataSetName = "dsR_OF"
        Me.DsR_OF.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView8
        '
        Me.GridView8.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn121, Me.GridColumn122, Me.GridColumn123, Me.GridColumn124, Me.GridColumn125, Me.GridColumn126, Me.GridColumn127, Me.GridColumn128, Me.GridColumn129, Me.GridColumn130, Me.GridColumn131, Me.GridColumn132, Me.GridColumn133, Me.GridColumn134, Me.GridColumn135})
        Me.GridView8.GridControl = Me.GridControl8
        Me.GridView8.Name = "GridView8"
        Me.GridView8.OptionsCustomization.AllowFilter = False
        Me.GridView8.OptionsCustomization.AllowGroup = False
        Me.GridView8.OptionsView.ColumnAutoWidth = False
        Me.GridView8.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView8.OptionsView.ShowFooter = True
        Me.GridView8.OptionsView.ShowGroupPanel = False
        Me.GridView8.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn121, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn121
        '
        Me.GridColumn121.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn121.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn121.Caption = "Date"
        Me.GridColumn121.DisplayFormat.FormatString = "dd.MM.yy"
        Me.GridColumn121.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn121.FieldName = "TDate"
        Me.GridColumn121.Name = "GridColumn121"
        Me.GridColumn121.OptionsColumn.AllowEdit = False
        Me.GridColumn121.OptionsColumn.FixedWidth = True
        Me.GridColumn121.OptionsColumn.ReadOnly = True
        Me.GridColumn121.Visible = True
        Me.GridColumn121.VisibleIndex = 0
        Me.GridColumn121.Width = 55
        '
        'GridColumn122
        '
        Me.GridColumn122.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn122.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn122.Caption = "Portfolio"
        Me.GridColumn122.FieldName = "PF"
        Me.GridColumn122.Name = "GridColumn122"
        Me.GridColumn122.OptionsColumn.FixedWidth = True
        Me.GridColumn122.OptionsColumn.ReadOnly = True
        Me.GridColumn122.Visible = True
        Me.GridColumn122.VisibleIndex = 1
        '
        'GridColumn123
        '
        Me.GridColumn123.AppearanceCell.ForeColor = System.Drawing.Color.Red
        Me.GridColumn123.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn123.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn123.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn123.Caption = "Action"
        Me.GridColumn123.FieldName = "Action"
        Me.GridColumn123.Name = "GridColumn123"
        Me.GridColumn123.OptionsColumn.FixedWidth = True
        Me.GridColumn123.OptionsColumn.ReadOnly = True
        Me.GridColumn123.Visible = True
        Me.GridColumn123.VisibleIndex = 2
        Me.GridColumn123.Width = 60
        '
        'GridColumn124
        '
        Me.GridColumn124.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn124.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn124.FieldName = "Symbol"
        Me.GridColumn124.Name = "GridColumn124"
        Me.GridColumn124.OptionsColumn.FixedWidth = True
        Me.GridColumn124.OptionsColumn.ReadOnly = True
        Me.GridColumn124.Visible = True
        Me.GridColumn124.VisibleIndex = 3
        '
        'GridColumn125
        '
        Me.GridColumn125.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn125.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn125.Caption = "Quantity"
        Me.GridColumn125.FieldName = "Qty"
        Me.GridColumn125.Name = "GridColumn125"
        Me.GridColumn125.OptionsColumn.FixedWidth = True
        Me.GridColumn125.OptionsColumn.ReadOnly = True
        Me.GridColumn125.Visible = True
        Me.GridColumn125.VisibleIndex = 4
        Me.GridColumn125.Width = 60
        '
        'GridColumn126
        '
        Me.GridColumn126.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn126.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn126.Caption = "Price"
        Me.GridColumn126.FieldName = "Price"
        Me.GridColumn126.Name = "GridColumn126"
        Me.GridColumn126.OptionsColumn.FixedWidth = True
        Me.GridColumn126.OptionsColumn.ReadOnly = True
        Me.GridColumn126.Visible = True
        Me.GridColumn126.VisibleIndex = 5
        Me.GridColumn126.Width = 60
        '
        'GridColumn127
        '
        Me.GridColumn127.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn127.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn127.Caption = "Commission"
        Me.GridColumn127.FieldName = "Comm"
        Me.GridColumn127.Name = "GridColumn127"
        Me.GridColumn127.OptionsColumn.FixedWidth = True
        Me.GridColumn127.OptionsColumn.ReadOnly = True
        Me.GridColumn127.Visible = True
        Me.GridColumn127.VisibleIndex = 6
        '
        'GridColumn128
        '
        Me.GridColumn128.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn128.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn128.Caption = "Accrued Int"
        Me.GridColumn128.FieldName = "AccInt"
        Me.GridColumn128.Name = "GridColumn128"
        Me.GridColumn128.OptionsColumn.FixedWidth = True
        Me.GridColumn128.OptionsColumn.ReadOnly = True
        Me.GridColumn128.Visible = True
        Me.GridColumn128.VisibleIndex = 7
        '
        'GridColumn129
        '
        Me.GridColumn129.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn129.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn129.Caption = "Other Fee"
        Me.GridColumn129.FieldName = "OFee"
        Me.GridColumn129.Name = "GridColumn129"
        Me.GridColumn129.OptionsColumn.FixedWidth = True
        Me.GridColumn129.OptionsColumn.ReadOnly = True
        Me.GridColumn129.Visible = True
        Me.GridColumn129.VisibleIndex = 8
        '
        'GridColumn130
        '
        Me.GridColumn130.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn130.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn130.Caption = "Tax"
        Me.GridColumn130.FieldName = "Tax"
        Me.GridColumn130.Name = "GridColumn130"
        Me.GridColumn130.OptionsColumn.AllowShowHide = False
        Me.GridColumn130.OptionsColumn.FixedWidth = True
        Me.GridColumn130.OptionsColumn.ReadOnly = True
        Me.GridColumn130.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn130.Width = 60
        '
        'GridColumn131
        '
        Me.GridColumn131.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn131.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn131.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn131.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn131.Caption = "Curr"
        Me.GridColumn131.FieldName = "Cur"
        Me.GridColumn131.Name = "GridColumn131"
        Me.GridColumn131.OptionsColumn.FixedWidth = True
        Me.GridColumn131.OptionsColumn.ReadOnly = True
        Me.GridColumn131.Visible = True
        Me.GridColumn131.VisibleIndex = 9
        Me.GridColumn131.Width = 40
        '
        'GridColumn132
        '
        Me.GridColumn132.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn132.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn132.Caption = "X-Rate"
        Me.GridColumn132.FieldName = "XRate"
        Me.GridColumn132.Name = "GridColumn132"
        Me.GridColumn132.OptionsColumn.FixedWidth = True
        Me.GridColumn132.OptionsColumn.ReadOnly = True
        Me.GridColumn132.Visible = True
        Me.GridColumn132.VisibleIndex = 10
        Me.GridColumn132.Width = 60
        '
        'GridColumn133
        '
        Me.GridColumn133.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn133.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn133.Caption = "Amount"
        Me.GridColumn133.DisplayFormat.FormatString = "n2"
        Me.GridColumn133.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn133.FieldName = "Amt"
        Me.GridColumn133.Name = "GridColumn133"
        Me.GridColumn133.OptionsColumn.FixedWidth = True
        Me.GridColumn133.OptionsColumn.ReadOnly = True
        Me.GridColumn133.Visible = True
        Me.GridColumn133.VisibleIndex = 11
        '
        'GridColumn134
        '
        Me.GridColumn134.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn134.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn134.Caption = "Base Amount"
        Me.GridColumn134.DisplayFormat.FormatString = "n2"
        Me.GridColumn134.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn134.FieldName = "BaseAmt"
        Me.GridColumn134.Name = "GridColumn134"
        Me.GridColumn134.OptionsColumn.FixedWidth = True
        Me.GridColumn134.OptionsColumn.ReadOnly = True
        Me.GridColumn134.Visible = True
        Me.GridColumn134.VisibleIndex = 12
        '
        'GridColumn135
        '
        Me.GridColumn135.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn135.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn135.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn135.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn135.Caption = "Other Fees"
        Me.GridColumn135.DisplayFormat.FormatString = "n2"
        Me.GridColumn135.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn135.FieldName = "OFAmt"
        Me.GridColumn135.Name = "GridColumn135"
        Me.GridColumn135.OptionsColumn.FixedWidth = True
        Me.GridColumn135.OptionsColumn.ReadOnly = True
        Me.GridColumn135.SummaryItem.DisplayFormat = "{0:n2}"
        Me.GridColumn135.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.GridColumn135.Visible = True
        Me.GridColumn135.VisibleIndex = 13
        '
        'TblR_TransferTableAdapter
        '
        Me.TblR_TransferTableAdapter.ClearBeforeFill = True
        '
        'TblR_DivTableAdapter
        '
        Me.TblR_DivTableAdapter.ClearBeforeFill = True
        '
        'TblR_IntTableAdapter
        '
        Me.TblR_IntTableAdapter.ClearBeforeFill = True
        '
        'TblR_OITableAdapter
        '
        Me.TblR_OITableAdapter.ClearBeforeFill = True
        '
        'TblR_ExpTableAdapter
        '
        Me.TblR_ExpTableAdapter.ClearBeforeFill = True
        '
        'TblR_FeeTableAdapter
        '
        Me.TblR_FeeTableAdapter.ClearBeforeFill = True
        '
        'TblR_FTTableAdapter
        '
        Me.TblR_FTTableAdapter.ClearBeforeFill = True
        '
        'TblR_TaxTableAdapter
        '
        Me.TblR_TaxTableAdapter.ClearBeforeFill = True
        '
        'TblR_CommTableAdapter
        '
        Me.TblR_CommTableAdapter.ClearBeforeFill = True
        '
        'TblR_OFTableAdapter
        '
        Me.TblR_OFTableAdapter.ClearBeforeFill = True
        '
        'TblR_CGTableAdapter
        '
        Me.TblR_CGTableAdapter.ClearBeforeFill = True
        '
        'TblR_CGTableAdapter1
        '
        Me.TblR_CGTableAdapter1.ClearBeforeFill = True
        '
        'TblR_AccIntTableAdapter
        '
        Me.TblR_AccIntTableAdapter.ClearBeforeFill = True
        '
        'PrintingSystem1
        '
        Me.PrintingSystem1.Links.AddRange(New Object() {Me.PrintableComponentLink1, Me.PrintableComponentLink2, Me.PrintableComponentLink3, Me.PrintableComponentLink4, Me.PrintableComponentLink5, Me.PrintableComponentLink6, Me.PrintableComponentLink7, Me.PrintableComponentLink8, Me.PrintableComponentLink9, Me.PrintableComponentLink10, Me.PrintableComponentLink11, Me.PrintableComponentLink12, Me.PrintableComponentLink13})
        '
        'PrintableComponentLink1
        '
        Me.PrintableComponentLink1.Component = Me.grdTF
        Me.PrintableComponentLink1.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink1.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.PrintableComponentLink1.Landscape = True
        Me.PrintableComponentLink1.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PrintableComponentLink1.PrintingSystem = Me.PrintingSystem1
        Me.PrintableComponentLink1.PrintingSystemBase = Me.PrintingSystem1
        '
        'PrintableComponentLink2
        '
        Me.PrintableComponentLink2.Component = Me.grdDiv
        Me.PrintableComponentLink2.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink2.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.PrintableComponentLink2.Landscape = True
        Me.PrintableComponentLink2.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PrintableComponentLink2.PrintingSystem = Me.PrintingSystem1
        Me.PrintableComponentLink2.PrintingSystemBase = Me.PrintingSystem1
        '
        'PrintableComponentLink3
        '
        Me.PrintableComponentLink3.Component = Me.GridControl1
        Me.PrintableComponentLink3.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink3.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.PrintableComponentLink3.Landscape = True
        Me.PrintableComponentLink3.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PrintableComponentLink3.PrintingSystem = Me.PrintingSystem1
        Me.PrintableComponentLink3.PrintingSystemBase = Me.PrintingSystem1
        '
        'PrintableComponentLink4
        '
        Me.PrintableComponentLink4.Component = Me.grdAI
    End Sub

End Class
