Partial Class fRep
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.tTF.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.tTF.Location = New System.Drawing.Point(207, 67)
        Me.tTF.Name = "tTF"
        Me.tTF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Close], "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), New DevExpress.Utils.SerializableAppearanceObject(), "", Nothing, Nothing, True), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Close], "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), New DevExpress.Utils.SerializableAppearanceObject(), "Click for Details", Nothing, Nothing, True)})
        Me.tTF.Properties.DisplayFormat.FormatString = "n2"
        Me.tTF.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.tTF.Properties.ReadOnly = True
        Me.tTF.Size = New System.Drawing.Size(118, 20)
        Me.tTF.TabIndex = 3
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(50, 70)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(151, 13)
        Me.LabelControl4.TabIndex = 2
        Me.LabelControl4.Text = "Transferred Funds In(+) Out(-)"
        '
        'tOBal
        '
        Me.tOBal.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.tOBal.Location = New System.Drawing.Point(207, 15)
        Me.tOBal.Name = "tOBal"
        Me.tOBal.Properties.DisplayFormat.FormatString = "n2"
        Me.tOBal.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.tOBal.Properties.ReadOnly = True
        Me.tOBal.Size = New System.Drawing.Size(100, 20)
        Me.tOBal.TabIndex = 1
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(121, 18)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "Opening Balance"
        '
        'tp2
        '
        Me.tp2.Controls.Add(Me.grdTF)
        Me.tp2.Name = "tp2"
        Me.tp2.Size = New System.Drawing.Size(913, 532)
        Me.tp2.Text = "Transferred Funds"
        '
        'grdTF
        '
        Me.grdTF.DataSource = Me.TblRTransferBindingSource
        Me.grdTF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdTF.Location = New System.Drawing.Point(0, 0)
        Me.grdTF.MainView = Me.gvTF
        Me.grdTF.Name = "grdTF"
        Me.grdTF.Size = New System.Drawing.Size(913, 532)
        Me.grdTF.TabIndex = 0
        Me.grdTF.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvTF})
        '
        'TblRTransferBindingSource
        '
        Me.TblRTransferBindingSource.DataMember = "tblR_Transfer"
        Me.TblRTransferBindingSource.DataSource = Me.DsR_Transfer
        '
        'DsR_Transfer
        '
        Me.DsR_Transfer.DataSetName = "dsR_Transfer"
        Me.DsR_Transfer.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'gvTF
        '
        Me.gvTF.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTDate, Me.colPF, Me.colAction, Me.colSymbol, Me.colQty, Me.colPrice, Me.colComm, Me.colAccInt, Me.colOFee, Me.colTax, Me.colCur, Me.colXRate, Me.colAmt, Me.colBaseAmt, Me.colTrAmt})
        Me.gvTF.GridControl = Me.grdTF
        Me.gvTF.Name = "gvTF"
        Me.gvTF.OptionsCustomization.AllowFilter = False
        Me.gvTF.OptionsCustomization.AllowGroup = False
        Me.gvTF.OptionsView.ColumnAutoWidth = False
        Me.gvTF.OptionsView.EnableAppearanceEvenRow = True
        Me.gvTF.OptionsView.ShowFooter = True
        Me.gvTF.OptionsView.ShowGroupPanel = False
        Me.gvTF.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colTDate, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colTDate
        '
        Me.colTDate.AppearanceHeader.Options.UseTextOptions = True
        Me.colTDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTDate.Caption = "Date"
        Me.colTDate.DisplayFormat.FormatString = "dd.MM.yy"
        Me.colTDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colTDate.FieldName = "TDate"
        Me.colTDate.Name = "colTDate"
        Me.colTDate.OptionsColumn.AllowEdit = False
        Me.colTDate.OptionsColumn.FixedWidth = True
        Me.colTDate.OptionsColumn.ReadOnly = True
        Me.colTDate.Visible = True
        Me.colTDate.VisibleIndex = 0
        Me.colTDate.Width = 55
        '
        'colPF
        '
        Me.colPF.AppearanceHeader.Options.UseTextOptions = True
        Me.colPF.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPF.Caption = "Portfolio"
        Me.colPF.FieldName = "PF"
        Me.colPF.Name = "colPF"
        Me.colPF.OptionsColumn.FixedWidth = True
        Me.colPF.OptionsColumn.ReadOnly = True
        Me.colPF.Visible = True
        Me.colPF.VisibleIndex = 1
        '
        'colAction
        '
        Me.colAction.AppearanceCell.ForeColor = System.Drawing.Color.Red
        Me.colAction.AppearanceCell.Options.UseForeColor = True
        Me.colAction.AppearanceHeader.Options.UseTextOptions = True
        Me.colAction.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAction.Caption = "Action"
        Me.colAction.FieldName = "Action"
        Me.colAction.Name = "colAction"
        Me.colAction.OptionsColumn.FixedWidth = True
        Me.colAction.OptionsColumn.ReadOnly = True
        Me.colAction.Visible = True
        Me.colAction.VisibleIndex = 2
        Me.colAction.Width = 60
        '
        'colSymbol
        '
        Me.colSymbol.AppearanceHeader.Options.UseTextOptions = True
        Me.colSymbol.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSymbol.FieldName = "Symbol"
        Me.colSymbol.Name = "colSymbol"
        Me.colSymbol.OptionsColumn.FixedWidth = True
        Me.colSymbol.OptionsColumn.ReadOnly = True
        Me.colSymbol.Visible = True
        Me.colSymbol.VisibleIndex = 3
        '
        'colQty
        '
        Me.colQty.AppearanceHeader.Options.UseTextOptions = True
        Me.colQty.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colQty.Caption = "Quantity"
        Me.colQty.FieldName = "Qty"
        Me.colQty.Name = "colQty"
        Me.colQty.OptionsColumn.FixedWidth = True
        Me.colQty.OptionsColumn.ReadOnly = True
        Me.colQty.Visible = True
        Me.colQty.VisibleIndex = 4
        Me.colQty.Width = 60
        '
        'colPrice
        '
        Me.colPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.colPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPrice.Caption = "Price"
        Me.colPrice.FieldName = "Price"
        Me.colPrice.Name = "colPrice"
        Me.colPrice.OptionsColumn.FixedWidth = True
        Me.colPrice.OptionsColumn.ReadOnly = True
        Me.colPrice.Visible = True
        Me.colPrice.VisibleIndex = 5
        Me.colPrice.Width = 60
        '
        'colComm
        '
        Me.colComm.AppearanceHeader.Options.UseTextOptions = True
        Me.colComm.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colComm.Caption = "Commission"
        Me.colComm.FieldName = "Comm"
        Me.colComm.Name = "colComm"
        Me.colComm.OptionsColumn.FixedWidth = True
        Me.colComm.OptionsColumn.ReadOnly = True
        Me.colComm.Visible = True
        Me.colComm.VisibleIndex = 6
        '
        'colAccInt
        '
        Me.colAccInt.AppearanceHeader.Options.UseTextOptions = True
        Me.colAccInt.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAccInt.Caption = "Accrued Int"
        Me.colAccInt.FieldName = "AccInt"
        Me.colAccInt.Name = "colAccInt"
        Me.colAccInt.OptionsColumn.FixedWidth = True
        Me.colAccInt.OptionsColumn.ReadOnly = True
        Me.colAccInt.Visible = True
        Me.colAccInt.VisibleIndex = 7
        '
        'colOFee
        '
        Me.colOFee.AppearanceHeader.Options.UseTextOptions = True
        Me.colOFee.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colOFee.Caption = "Other Fee"
        Me.colOFee.FieldName = "OFee"
        Me.colOFee.Name = "colOFee"
        Me.colOFee.OptionsColumn.FixedWidth = True
        Me.colOFee.OptionsColumn.ReadOnly = True
        Me.colOFee.Visible = True
        Me.colOFee.VisibleIndex = 8
        '
        'colTax
        '
        Me.colTax.AppearanceHeader.Options.UseTextOptions = True
        Me.colTax.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTax.Caption = "Tax"
        Me.colTax.FieldName = "Tax"
        Me.colTax.Name = "colTax"
        Me.colTax.OptionsColumn.AllowShowHide = False
        Me.colTax.OptionsColumn.FixedWidth = True
        Me.colTax.OptionsColumn.ReadOnly = True
        Me.colTax.OptionsColumn.ShowInCustomizationForm = False
        Me.colTax.Width = 60
        '
        'colCur
        '
        Me.colCur.AppearanceCell.Options.UseTextOptions = True
        Me.colCur.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCur.AppearanceHeader.Options.UseTextOptions = True
        Me.colCur.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCur.Caption = "Curr"
        Me.colCur.FieldName = "Cur"
        Me.colCur.Name = "colCur"
        Me.colCur.OptionsColumn.FixedWidth = True
        Me.colCur.OptionsColumn.ReadOnly = True
        Me.colCur.Visible = True
        Me.colCur.VisibleIndex = 9
        Me.colCur.Width = 40
        '
        'colXRate
        '
        Me.colXRate.AppearanceHeader.Options.UseTextOptions = True
        Me.colXRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colXRate.Caption = "X-Rate"
        Me.colXRate.FieldName = "XRate"
        Me.colXRate.Name = "colXRate"
        Me.colXRate.OptionsColumn.FixedWidth = True
        Me.colXRate.OptionsColumn.ReadOnly = True
        Me.colXRate.Visible = True
        Me.colXRate.VisibleIndex = 10
        Me.colXRate.Width = 60
        '
        'colAmt
        '
        Me.colAmt.AppearanceHeader.Options.UseTextOptions = True
        Me.colAmt.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAmt.Caption = "Amount"
        Me.colAmt.DisplayFormat.FormatString = "n2"
        Me.colAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAmt.FieldName = "Amt"
        Me.colAmt.Name = "colAmt"
        Me.colAmt.OptionsColumn.FixedWidth = True
        Me.colAmt.OptionsColumn.ReadOnly = True
        Me.colAmt.Visible = True
        Me.colAmt.VisibleIndex = 11
        '
        'colBaseAmt
        '
        Me.colBaseAmt.AppearanceHeader.Options.UseTextOptions = True
        Me.colBaseAmt.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBaseAmt.Caption = "Base Amount"
        Me.colBaseAmt.DisplayFormat.FormatString = "n2"
        Me.colBaseAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBaseAmt.FieldName = "BaseAmt"
        Me.colBaseAmt.Name = "colBaseAmt"
        Me.colBaseAmt.OptionsColumn.FixedWidth = True
        Me.colBaseAmt.OptionsColumn.ReadOnly = True
        Me.colBaseAmt.Visible = True
        Me.colBaseAmt.VisibleIndex = 12
        '
        'colTrAmt
        '
        Me.colTrAmt.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.colTrAmt.AppearanceCell.Options.UseBackColor = True
        Me.colTrAmt.AppearanceHeader.Options.UseTextOptions = True
        Me.colTrAmt.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTrAmt.Caption = "Transfert"
        Me.colTrAmt.DisplayFormat.FormatString = "n2"
        Me.colTrAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTrAmt.FieldName = "TrAmt"
        Me.colTrAmt.Name = "colTrAmt"
        Me.colTrAmt.OptionsColumn.FixedWidth = True
        Me.colTrAmt.OptionsColumn.ReadOnly = True
        Me.colTrAmt.SummaryItem.DisplayFormat = "{0:n2}"
        Me.colTrAmt.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colTrAmt.Visible = True
        Me.colTrAmt.VisibleIndex = 13
        '
        'tp3
        '
        Me.tp3.Controls.Add(Me.grdDiv)
        Me.tp3.Name = "tp3"
        Me.tp3.PageVisible = False
        Me.tp3.Size = New System.Drawing.Size(913, 532)
        Me.tp3.Text = "Dividend" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'grdDiv
        '
        Me.grdDiv.DataSource = Me.TblRDivBindingSource
        Me.grdDiv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdDiv.Location = New System.Drawing.Point(0, 0)
        Me.grdDiv.MainView = Me.gvDiv
        Me.grdDiv.Name = "grdDiv"
        Me.grdDiv.Size = New System.Drawing.Size(913, 532)
        Me.grdDiv.TabIndex = 1
        Me.grdDiv.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvDiv})
        '
        'TblRDivBindingSource
        '
        Me.TblRDivBindingSource.DataMember = "tblR_Div"
        Me.TblRDivBindingSource.DataSource = Me.DsR_Div
        '
        'DsR_Div
        '
        Me.DsR_Div.DataSetName = "dsR_Div"
        Me.DsR_Div.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'gvDiv
        '
        Me.gvDiv.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15})
        Me.gvDiv.GridControl = Me.grdDiv
        Me.gvDiv.Name = "gvDiv"
        Me.gvDiv.OptionsCustomization.AllowFilter = False
        Me.gvDiv.OptionsCustomization.AllowGroup = False
        Me.gvDiv.OptionsView.ColumnAutoWidth = False
        Me.gvDiv.OptionsView.EnableAppearanceEvenRow = True
        Me.gvDiv.OptionsView.ShowFooter = True
        Me.gvDiv.OptionsView.ShowGroupPanel = False
        Me.gvDiv.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn1, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn1.Caption = "Date"
        Me.GridColumn1.DisplayFormat.FormatString = "dd.MM.yy"
        Me.GridColumn1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn1.FieldName = "TDate"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsColumn.FixedWidth = True
        Me.GridColumn1.OptionsColumn.ReadOnly = True
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 55
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn2.Caption = "Portfolio"
        Me.GridColumn2.FieldName = "PF"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.FixedWidth = True
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.ForeColor = System.Drawing.Color.Red
        Me.GridColumn3.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn3.Caption = "Action"
        Me.GridColumn3.FieldName = "Action"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.FixedWidth = True
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 60
        '
        'GridColumn4
        '
        Me.GridColumn4.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn4.FieldName = "Symbol"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.FixedWidth = True
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        '
        'GridColumn5
        '
        Me.GridColumn5.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn5.Caption = "Quantity"
        Me.GridColumn5.FieldName = "Qty"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.FixedWidth = True
        Me.GridColumn5.OptionsColumn.ReadOnly = True
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 60
        '
        'GridColumn6
        '
        Me.GridColumn6.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn6.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn6.Caption = "Price"
        Me.GridColumn6.FieldName = "Price"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.FixedWidth = True
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        Me.GridColumn6.Width = 60
        '
        'GridColumn7
        '
        Me.GridColumn7.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn7.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn7.Caption = "Commission"
        Me.GridColumn7.FieldName = "Comm"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.FixedWidth = True
        Me.GridColumn7.OptionsColumn.ReadOnly = True
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        '
        'GridColumn8
        '
        Me.GridColumn8.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn8.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn8.Caption = "Accrued Int"
        Me.GridColumn8.FieldName = "AccInt"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.FixedWidth = True
        Me.GridColumn8.OptionsColumn.ReadOnly = True
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 7
        '
        'GridColumn9
        '
        Me.GridColumn9.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn9.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn9.Caption = "Other Fee"
        Me.GridColumn9.FieldName = "OFee"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.FixedWidth = True
        Me.GridColumn9.OptionsColumn.ReadOnly = True
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 8
        '
        'GridColumn10
        '
        Me.GridColumn10.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn10.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn10.Caption = "Tax"
        Me.GridColumn10.FieldName = "Tax"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowShowHide = False
        Me.GridColumn10.OptionsColumn.FixedWidth = True
        Me.GridColumn10.OptionsColumn.ReadOnly = True
        Me.GridColumn10.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn10.Width = 60
        '
        'GridColumn11
        '
        Me.GridColumn11.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn11.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn11.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn11.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn11.Caption = "Curr"
        Me.GridColumn11.FieldName = "Cur"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.FixedWidth = True
        Me.GridColumn11.OptionsColumn.ReadOnly = True
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 9
        Me.GridColumn11.Width = 40
        '
        'GridColumn12
        '
        Me.GridColumn12.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn12.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn12.Caption = "X-Rate"
        Me.GridColumn12.FieldName = "XRate"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.FixedWidth = True
        Me.GridColumn12.OptionsColumn.ReadOnly = True
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 10
        Me.GridColumn12.Width = 60
        '
        'GridColumn13
        '
        Me.GridColumn13.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn13.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn13.Caption = "Amount"
        Me.GridColumn13.DisplayFormat.FormatString = "n2"
        Me.GridColumn13.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn13.FieldName = "Amt"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.FixedWidth = True
        Me.GridColumn13.OptionsColumn.ReadOnly = True
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 11
        '
        'GridColumn14
        '
        Me.GridColumn14.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn14.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn14.Caption = "Base Amount"
        Me.GridColumn14.DisplayFormat.FormatString = "n2"
        Me.GridColumn14.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn14.FieldName = "BaseAmt"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.FixedWidth = True
        Me.GridColumn14.OptionsColumn.ReadOnly = True
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 12
        '
        'GridColumn15
        '
        Me.GridColumn15.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn15.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn15.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn15.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn15.Caption = "Dividend"
        Me.GridColumn15.DisplayFormat.FormatString = "n2"
        Me.GridColumn15.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn15.FieldName = "DivAmt"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.FixedWidth = True
        Me.GridColumn15.OptionsColumn.ReadOnly = True
        Me.GridColumn15.SummaryItem.DisplayFormat = "{0:n2}"
        Me.GridColumn15.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 13
        '
        'tp4
        '
        Me.tp4.Controls.Add(Me.GridControl1)
        Me.tp4.Name = "tp4"
        Me.tp4.PageVisible = False
        Me.tp4.Size = New System.Drawing.Size(913, 532)
        Me.tp4.Text = "Interest"
        '
        'GridControl1
        '
        Me.GridControl1.DataSource = Me.TblRIntBindingSource
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(913, 532)
        Me.GridControl1.TabIndex = 2
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'TblRIntBindingSource
        '
        Me.TblRIntBindingSource.DataMember = "tblR_Int"
        Me.TblRIntBindingSource.DataSource = Me.DsR_Int
        '
        'DsR_Int
        '
        Me.DsR_Int.DataSetName = "dsR_Int"
        Me.DsR_Int.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn16, Me.GridColumn17, Me.GridColumn18, Me.GridColumn19, Me.GridColumn20, Me.GridColumn21, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24, Me.GridColumn25, Me.GridColumn26, Me.GridColumn27, Me.GridColumn28, Me.GridColumn29, Me.GridColumn30})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsCustomization.AllowFilter = False
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn16, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn16
        '
        Me.GridColumn16.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn16.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn16.Caption = "Date"
        Me.GridColumn16.DisplayFormat.FormatString = "dd.MM.yy"
        Me.GridColumn16.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn16.FieldName = "TDate"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsColumn.AllowEdit = False
        Me.GridColumn16.OptionsColumn.FixedWidth = True
        Me.GridColumn16.OptionsColumn.ReadOnly = True
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 0
        Me.GridColumn16.Width = 55
        '
        'GridColumn17
        '
        Me.GridColumn17.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn17.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn17.Caption = "Portfolio"
        Me.GridColumn17.FieldName = "PF"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.FixedWidth = True
        Me.GridColumn17.OptionsColumn.ReadOnly = True
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 1
        '
        'GridColumn18
        '
        Me.GridColumn18.AppearanceCell.ForeColor = System.Drawing.Color.Red
        Me.GridColumn18.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn18.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn18.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn18.Caption = "Action"
        Me.GridColumn18.FieldName = "Action"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.FixedWidth = True
        Me.GridColumn18.OptionsColumn.ReadOnly = True
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 2
        Me.GridColumn18.Width = 60
        '
        'GridColumn19
        '
        Me.GridColumn19.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn19.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn19.FieldName = "Symbol"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.FixedWidth = True
        Me.GridColumn19.OptionsColumn.ReadOnly = True
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 3
        '
        'GridColumn20
        '
        Me.GridColumn20.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn20.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn20.Caption = "Quantity"
        Me.GridColumn20.FieldName = "Qty"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.OptionsColumn.FixedWidth = True
        Me.GridColumn20.OptionsColumn.ReadOnly = True
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 4
        Me.GridColumn20.Width = 60
        '
        'GridColumn21
        '
        Me.GridColumn21.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn21.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn21.Caption = "Price"
        Me.GridColumn21.FieldName = "Price"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.OptionsColumn.FixedWidth = True
        Me.GridColumn21.OptionsColumn.ReadOnly = True
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 5
        Me.GridColumn21.Width = 60
        '
        'GridColumn22
        '
        Me.GridColumn22.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn22.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn22.Caption = "Commission"
        Me.GridColumn22.FieldName = "Comm"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.OptionsColumn.FixedWidth = True
        Me.GridColumn22.OptionsColumn.ReadOnly = True
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 6
        '
        'GridColumn23
        '
        Me.GridColumn23.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn23.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn23.Caption = "Accrued Int"
        Me.GridColumn23.FieldName = "AccInt"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.OptionsColumn.FixedWidth = True
        Me.GridColumn23.OptionsColumn.ReadOnly = True
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 7
        '
        'GridColumn24
        '
        Me.GridColumn24.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn24.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn24.Caption = "Other Fee"
        Me.GridColumn24.FieldName = "OFee"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.OptionsColumn.FixedWidth = True
        Me.GridColumn24.OptionsColumn.ReadOnly = True
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 8
        '
        'GridColumn25
        '
        Me.GridColumn25.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn25.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn25.Caption = "Tax"
        Me.GridColumn25.FieldName = "Tax"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.OptionsColumn.AllowShowHide = False
        Me.GridColumn25.OptionsColumn.FixedWidth = True
        Me.GridColumn25.OptionsColumn.ReadOnly = True
        Me.GridColumn25.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn25.Width = 60
        '
        'GridColumn26
        '
        Me.GridColumn26.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn26.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn26.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn26.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn26.Caption = "Curr"
        Me.GridColumn26.FieldName = "Cur"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.OptionsColumn.FixedWidth = True
        Me.GridColumn26.OptionsColumn.ReadOnly = True
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 9
        Me.GridColumn26.Width = 40
        '
        'GridColumn27
        '
        Me.GridColumn27.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn27.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn27.Caption = "X-Rate"
        Me.GridColumn27.FieldName = "XRate"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.OptionsColumn.FixedWidth = True
        Me.GridColumn27.OptionsColumn.ReadOnly = True
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 10
        Me.GridColumn27.Width = 60
        '
        'GridColumn28
        '
        Me.GridColumn28.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn28.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn28.Caption = "Amount"
        Me.GridColumn28.DisplayFormat.FormatString = "n2"
        Me.GridColumn28.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn28.FieldName = "Amt"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.OptionsColumn.FixedWidth = True
        Me.GridColumn28.OptionsColumn.ReadOnly = True
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 11
        '
        'GridColumn29
        '
        Me.GridColumn29.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn29.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn29.Caption = "Base Amount"
        Me.GridColumn29.DisplayFormat.FormatString = "n2"
        Me.GridColumn29.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn29.FieldName = "BaseAmt"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.OptionsColumn.FixedWidth = True
        Me.GridColumn29.OptionsColumn.ReadOnly = True
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 12
        '
        'GridColumn30
        '
        Me.GridColumn30.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GridColumn30.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn30.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn30.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn30.Caption = "Interest"
        Me.GridColumn30.DisplayFormat.FormatString = "n2"
        Me.GridColumn30.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn30.FieldName = "IntAmt"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.OptionsColumn.FixedWidth = True
        Me.GridColumn30.OptionsColumn.ReadOnly = True
        Me.GridColumn30.SummaryItem.DisplayFormat = "{0:n2}"
        Me.GridColumn30.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 13
        '
        'tp5
        '
        Me.tp5.Controls.Add(Me.grdAI)
        Me.tp5.Name = "tp5"
        Me.tp5.PageVisible = False
        Me.tp5.Size = New System.Drawing.Size(913, 532)
        Me.tp5.Text = "Acc.Int"
        '
        'grdAI
        '
        Me.grdAI.DataSource = Me.TblRAccIntBindingSource
        Me.grdAI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdAI.Location = New System.Drawing.Point(0, 0)
        Me.grdAI.MainView = Me.gvAI
        Me.grdAI.Name = "grdAI"
        Me.grdAI.Size = New System.Drawing.Size(913, 532)
        Me.grdAI.TabIndex = 0
        Me.grdAI.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvAI})
        '
        'TblRAccIntBindingSource
        '
        Me.TblRAccIntBindingSource.DataMember = "tblR_AccInt"
        Me.TblRAccIntBindingSource.DataSource = Me.DsR_AccInt
        '
        'DsR_AccInt
        '
        Me.DsR_AccInt.DataSetName = "dsR_AccInt"
        Me.DsR_AccInt.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'gvAI
        '
        Me.gvAI.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID1, Me.colTDate2, Me.colPF2, Me.colSymbol2, Me.colCapital, Me.colIntRate, Me.colIncomeYearly, Me.colADays, Me.GridColumn152, Me.colXRate1, Me.colAccInt1, Me.colEndDay, Me.colYTM})
        Me.gvAI.GridControl = Me.grdAI
        Me.gvAI.Name = "gvAI"
        Me.gvAI.OptionsCustomization.AllowFilter = False
        Me.gvAI.OptionsCustomization.AllowGroup = False
        Me.gvAI.OptionsView.ColumnAutoWidth = False
        Me.gvAI.OptionsView.EnableAppearanceEvenRow = True
        Me.gvAI.OptionsView.ShowFooter = True
        Me.gvAI.OptionsView.ShowGroupPanel = False
        Me.gvAI.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colTDate2, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colID1
        '
        Me.colID1.AppearanceHeader.Options.UseTextOptions = True
        Me.colID1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colID1.FieldName = "ID"
        Me.colID1.Name = "colID1"
        Me.colID1.OptionsColumn.FixedWidth = True
        Me.colID1.OptionsColumn.ReadOnly = True
        '
        'colTDate2
        '
        Me.colTDate2.AppearanceHeader.Options.UseTextOptions = True
        Me.colTDate2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTDate2.Caption = "Last Pyt Date"
        Me.colTDate2.FieldName = "TDate"
        Me.colTDate2.Name = "colTDate2"
        Me.colTDate2.OptionsColumn.FixedWidth = True
        Me.colTDate2.OptionsColumn.ReadOnly = True
        Me.colTDate2.Visible = True
        Me.colTDate2.VisibleIndex = 0
        Me.colTDate2.Width = 80
        '
        'colPF2
        '
        Me.colPF2.AppearanceHeader.Options.UseTextOptions = True
        Me.colPF2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPF2.FieldName = "PF"
        Me.colPF2.Name = "colPF2"
        Me.colPF2.OptionsColumn.FixedWidth = True
        Me.colPF2.OptionsColumn.ReadOnly = True
        Me.colPF2.Visible = True
        Me.colPF2.VisibleIndex = 1
        Me.colPF2.Width = 65
        '
        'colSymbol2
        '
        Me.colSymbol2.AppearanceHeader.Options.UseTextOptions = True
        Me.colSymbol2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSymbol2.FieldName = "Symbol"
        Me.colSymbol2.Name = "colSymbol2"
        Me.colSymbol2.OptionsColumn.FixedWidth = True
        Me.colSymbol2.OptionsColumn.ReadOnly = True
        Me.colSymbol2.Visible = True
        Me.colSymbol2.VisibleIndex = 2
        '
        'colCapital
        '
        Me.colCapital.AppearanceHeader.Options.UseTextOptions = True
        Me.colCapital.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCapital.DisplayFormat.FormatString = "n2"
        Me.colCapital.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCapital.FieldName = "Capital"
        Me.colCapital.Name = "colCapital"
        Me.colCapital.OptionsColumn.FixedWidth = True
        Me.colCapital.OptionsColumn.ReadOnly = True
        Me.colCapital.Visible = True
        Me.colCapital.VisibleIndex = 3
        '
        'colIntRate
        '
        Me.colIntRate.AppearanceHeader.Options.UseTextOptions = True
        Me.colIntRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colIntRate.Caption = "Int. Rate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.colIntRate.DisplayFormat.FormatString = "n2"
        Me.colIntRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colIntRate.FieldName = "IntRate"
        Me.colIntRate.Name = "colIntRate"
        Me.colIntRate.OptionsColumn.FixedWidth = True
        Me.colIntRate.OptionsColumn.ReadOnly = True
        Me.colIntRate.Visible = True
        Me.colIntRate.VisibleIndex = 4
        '
        'colIncomeYearly
        '
        Me.colIncomeYearly.AppearanceHeader.Options.UseTextOptions = True
        Me.colIncomeYearly.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colIncomeYearly.Caption = "Income Yrly" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.colIncomeYearly.DisplayFormat.FormatString = "n2"
        Me.colIncomeYearly.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colIncomeYearly.FieldName = "IncomeYearly"
        Me.colIncomeYearly.Name = "colIncomeYearly"
        Me.colIncomeYearly.OptionsColumn.FixedWidth = True
        Me.colIncomeYearly.OptionsColumn.ReadOnly = True
        Me.colIncomeYearly.Visible = True
        Me.colIncomeYearly.VisibleIndex = 5
        '
        'colADays
        '
        Me.colADays.AppearanceHeader.Options.UseTextOptions = True
        Me.colADays.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colADays.Caption = "Accrued Days" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.colADays.FieldName = "ADays"
        Me.colADays.Name = "colADays"
        Me.colADays.OptionsColumn.FixedWidth = True
        Me.colADays.OptionsColumn.ReadOnly = True
        Me.colADays.Visible = True
        Me.colADays.VisibleIndex = 6
        Me.colADays.Width = 85
        '
        'GridColumn152
        '
        Me.GridColumn152.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn152.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn152.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.GridColumn152.Caption = "Curr"
        Me.GridColumn152.FieldName = "Cur"
        Me.GridColumn152.Name = "GridColumn152"
        Me.GridColumn152.Visible = True
        Me.GridColumn152.VisibleIndex = 7
        Me.GridColumn152.Width = 40
        '
        'colXRate1
        '
        Me.colXRate1.AppearanceHeader.Options.UseTextOptions = True
        Me.colXRate1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colXRate1.Caption = "X-Rate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.colXRate1.FieldName = "XRate"
        Me.colXRate1.Name = "colXRate1"
        Me.colXRate1.OptionsColumn.FixedWidth = True
        Me.colXRate1.OptionsColumn.ReadOnly = True
        Me.colXRate1.Visible = True
        Me.colXRate1.VisibleIndex = 8
        '
        'colAccInt1
        '
        Me.colAccInt1.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.colAccInt1.AppearanceCell.Options.UseBackColor = True
        Me.colAccInt1.AppearanceHeader.Options.UseTextOptions = True
        Me.colAccInt1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAccInt1.Caption = "Accrued Int." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.colAccInt1.DisplayFormat.FormatString = "n2"
        Me.colAccInt1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAccInt1.FieldName = "AccInt"
        Me.colAccInt1.Name = "colAccInt1"
        Me.colAccInt1.OptionsColumn.FixedWidth = True
        Me.colAccInt1.OptionsColumn.ReadOnly = True
        Me.colAccInt1.SummaryItem.DisplayFormat = "{0:n2}"
        Me.colAccInt1.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colAccInt1.Visible = True
        Me.colAccInt1.VisibleIndex = 9
        '
        'colEndDay
        '
        Me.colEndDay.AppearanceHeader.Options.UseTextOptions = True
        Me.colEndDay.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colEndDay.Caption = "End Day" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.colEndDay.FieldName = "EndDay"
        Me.colEndDay.Name = "colEndDay"
        Me.colEndDay.OptionsColumn.FixedWidth = True
        Me.colEndDay.OptionsColumn.ReadOnly = True
        Me.colEndDay.Visible = True
        Me.colEndDay.VisibleIndex = 10
        '
        'colYTM
        '
        Me.colYTM.AppearanceHeader.Options.UseTextOptions = True
        Me.colYTM.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colYTM.DisplayFormat.FormatString = "n2"
        Me.colYTM.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colYTM.FieldName = "YTM"
        Me.colYTM.Name = "colYTM"
        Me.colYTM.OptionsColumn.FixedWidth = True
        Me.colYTM.OptionsColumn.ReadOnly = True
        Me.colYTM.Visible = True
        Me.colYTM.VisibleIndex = 11
        '
        'tp6
        '
        Me.tp6.Controls.Add(Me.SplitContainerControl1)
        Me.tp6.Name = "tp6"
        Me.tp6.PageVisible = False
        Me.tp6.Size = New System.Drawing.Size(913, 532)
        Me.tp6.Text = "Capital Gain"
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.grdCGR)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.grdCGU)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(913, 532)
        Me.SplitContainerControl1.SplitterPosition = 253
        Me.SplitContainerControl1.TabIndex = 2
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'grdCGR
        '
        Me.grdCGR.DataSource = Me.TblRCGBindingSource
        Me.grdCGR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCGR.Location = New System.Drawing.Point(0, 0)
        Me.grdCGR.MainView = Me.gvCGR
        Me.grdCGR.Name = "grdCGR"
        Me.grdCGR.Size = New System.Drawing.Size(913, 253)
        Me.grdCGR.TabIndex = 0
        Me.grdCGR.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCGR})
        '
        'TblRCGBindingSource
        '
        Me.TblRCGBindingSource.DataMember = "tblR_CG"
        Me.TblRCGBindingSource.DataSource = Me.DsR_CG
        '
        'DsR_CG
        '
        Me.DsR_CG.DataSetName = "dsR_CG"
        Me.DsR_CG.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'gvCGR
        '
        Me.gvCGR.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colTDate1, Me.colPF1, Me.colSymbol1, Me.colQty1, Me.GridColumn148, Me.GridColumn149, Me.colPrice1, Me.colCost, Me.colShareBal, Me.colBaseSell, Me.colBaseCost, Me.colGainLoss, Me.colAvgAge})
        Me.gvCGR.GridControl = Me.grdCGR
        Me.gvCGR.Name = "gvCGR"
        Me.gvCGR.OptionsCustomization.AllowFilter = False
        Me.gvCGR.OptionsCustomization.AllowGroup = False
        Me.gvCGR.OptionsView.ColumnAutoWidth = False
        Me.gvCGR.OptionsView.EnableAppearanceEvenRow = True
        Me.gvCGR.OptionsView.ShowFooter = True
        Me.gvCGR.OptionsView.ShowGroupPanel = False
        Me.gvCGR.OptionsView.ShowViewCaption = True
        Me.gvCGR.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colTDate1, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.gvCGR.ViewCaption = "REALIZED Capital Gain"
        '
        'colID
        '
        Me.colID.AppearanceHeader.Options.UseTextOptions = True
        Me.colID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        Me.colID.OptionsColumn.FixedWidth = True
        Me.colID.OptionsColumn.ReadOnly = True
        '
        'colTDate1
        '
        Me.colTDate1.AppearanceHeader.Options.UseTextOptions = True
        Me.colTDate1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTDate1.Caption = "Date"
        Me.colTDate1.DisplayFormat.FormatString = "dd.MM.yy"
        Me.colTDate1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colTDate1.FieldName = "TDate"
        Me.colTDate1.Name = "colTDate1"
        Me.colTDate1.OptionsColumn.FixedWidth = True
        Me.colTDate1.OptionsColumn.ReadOnly = True
        Me.colTDate1.Visible = True
        Me.colTDate1.VisibleIndex = 0
        Me.colTDate1.Width = 55
        '
        'colPF1
        '
        Me.colPF1.AppearanceHeader.Options.UseTextOptions = True
        Me.colPF1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPF1.Caption = "Portfolio"
        Me.colPF1.FieldName = "PF"
        Me.colPF1.Name = "colPF1"
        Me.colPF1.OptionsColumn.FixedWidth = True
        Me.colPF1.OptionsColumn.ReadOnly = True
        Me.colPF1.Visible = True
        Me.colPF1.VisibleIndex = 1
        '
        'colSymbol1
        '
        Me.colSymbol1.AppearanceHeader.Options.UseTextOptions = True
        Me.colSymbol1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSymbol1.FieldName = "Symbol"
        Me.colSymbol1.Name = "colSymbol1"
        Me.colSymbol1.OptionsColumn.FixedWidth = True
        Me.colSymbol1.OptionsColumn.ReadOnly = True
        Me.colSymbol1.Visible = True
        Me.colSymbol1.VisibleIndex = 2
        '
        'colQty1
        '
        Me.colQty1.AppearanceHeader.Options.UseTextOptions = True
        Me.colQty1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colQty1.Caption = "Sell Qty"
        Me.colQty1.DisplayFormat.FormatString = "n0"
        Me.colQty1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colQty1.FieldName = "Qty"
        Me.colQty1.Name = "colQty1"
        Me.colQty1.OptionsColumn.FixedWidth = True
        Me.colQty1.OptionsColumn.ReadOnly = True
        Me.colQty1.Visible = True
        Me.colQty1.VisibleIndex = 3
        Me.colQty1.Width = 65
        '
        'GridColumn148
        '
        Me.GridColumn148.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn148.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn148.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.GridColumn148.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn148.Caption = "Curr"
        Me.GridColumn148.FieldName = "Cur"
        Me.GridColumn148.Name = "GridColumn148"
        Me.GridColumn148.OptionsColumn.FixedWidth = True
        Me.GridColumn148.OptionsColumn.ReadOnly = True
        Me.GridColumn148.Visible = True
        Me.GridColumn148.VisibleIndex = 4
        Me.GridColumn148.Width = 40
        '
        'GridColumn149
        '
        Me.GridColumn149.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn149.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn149.Caption = "X-Rate"
        Me.GridColumn149.FieldName = "XRate"
        Me.GridColumn149.Name = "GridColumn149"
        Me.GridColumn149.OptionsColumn.FixedWidth = True
        Me.GridColumn149.OptionsColumn.ReadOnly = True
        Me.GridColumn149.Visible = True
        Me.GridColumn149.VisibleIndex = 5
        Me.GridColumn149.Width = 60
        '
        'colPrice1
        '
        Me.colPrice1.AppearanceHeader.Options.UseTextOptions = True
        Me.colPrice1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPrice1.Caption = "Sell Price"
        Me.colPrice1.DisplayFormat.FormatString = "n2"
        Me.colPrice1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPrice1.FieldName = "Price"
        Me.colPrice1.Name = "colPrice1"
        Me.colPrice1.OptionsColumn.FixedWidth = True
        Me.colPrice1.OptionsColumn.ReadOnly = True
        Me.colPrice1.Visible = True
        Me.colPrice1.VisibleIndex = 6
        '
        'colCost
        '
        Me.colCost.AppearanceCell.ForeColor = System.Drawing.Color.Red
        Me.colCost.AppearanceCell.Options.UseForeColor = True
        Me.colCost.AppearanceHeader.Options.UseTextOptions = True
        Me.colCost.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCost.Caption = "Avg.Base Cost" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.colCost.DisplayFormat.FormatString = "n2"
        Me.colCost.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCost.FieldName = "Cost"
        Me.colCost.Name = "colCost"
        Me.colCost.OptionsColumn.FixedWidth = True
        Me.colCost.OptionsColumn.ReadOnly = True
    End Sub
End Class
