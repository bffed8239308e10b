<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fSecurity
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
        Me.components = New System.ComponentModel.Container
        Me.xtc = New DevExpress.XtraTab.XtraTabControl
        Me.tpClass = New DevExpress.XtraTab.XtraTabPage
        Me.tpMSTK = New DevExpress.XtraTab.XtraTabPage
        Me.tpYahoo = New DevExpress.XtraTab.XtraTabPage
        Me.tpAlerts = New DevExpress.XtraTab.XtraTabPage
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.Symbol = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.lnkTypeID = New QUAMENO.SwLookUpEditControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.Description = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.lnkCurrencyID = New QUAMENO.SwLookUpEditControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.lnkSourceID = New QUAMENO.SwLookUpEditControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.Price = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.PriceFactor = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.FixPrice = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.LastUpdate = New QUAMENO.SwTextEdit(Me.components)
        Me.labTargetPrice = New DevExpress.XtraEditors.LabelControl
        Me.TargetPrice = New DevExpress.XtraEditors.SpinEdit
        Me.labInterest = New DevExpress.XtraEditors.LabelControl
        Me.Interest = New DevExpress.XtraEditors.SpinEdit
        Me.labPaymentDate = New DevExpress.XtraEditors.LabelControl
        Me.PaymentDate = New DevExpress.XtraEditors.DateEdit
        Me.labExpirationDate = New DevExpress.XtraEditors.LabelControl
        Me.ExpirationDate = New DevExpress.XtraEditors.DateEdit
        Me.labFrequency = New DevExpress.XtraEditors.LabelControl
        Me.lnkFreqID = New QUAMENO.SwLookUpEditControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.lnkSectorID = New QUAMENO.SwLookUpEditControl
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.lnkSizeID = New QUAMENO.SwLookUpEditControl
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.lnkStyleID = New QUAMENO.SwLookUpEditControl
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.lnkRegID = New QUAMENO.SwLookUpEditControl
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.GrID = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.Note = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.SymbolM = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.MS_ForVal = New QUAMENO.SwLookUpEditControl
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl
        Me.tLocation = New QUAMENO.SwTextEdit(Me.components)
        Me.btnLocation = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl
        Me.DescriptionM = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl
        Me.MS_Date = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl
        Me.MS_Open = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl
        Me.MS_High = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl
        Me.MS_Low = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl
        Me.MS_Close = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl
        Me.MS_Volume = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl
        Me.MS_Periodicity = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl
        Me.SymbolY = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl
        Me.DescriptionY = New QUAMENO.SwTextEdit(Me.components)
        Me.btnAlertAdd = New DevExpress.XtraEditors.SimpleButton
        Me.btnAlertEdit = New DevExpress.XtraEditors.SimpleButton
        Me.btnAlertDelete = New DevExpress.XtraEditors.SimpleButton
        Me.grdMS = New DevExpress.XtraGrid.GridControl
        Me.gvMS = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.grdAlert = New DevExpress.XtraGrid.GridControl
        Me.gvAlert = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colAlertID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colXField = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colXOp = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colXValue = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAlertType = New DevExpress.XtraGrid.Columns.GridColumn
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton
        CType(Me.xtc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtc.SuspendLayout()
        Me.tpClass.SuspendLayout()
        Me.tpMSTK.SuspendLayout()
        Me.tpYahoo.SuspendLayout()
        Me.tpAlerts.SuspendLayout()
        CType(Me.Symbol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lnkTypeID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Description.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lnkCurrencyID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lnkSourceID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Price.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceFactor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FixPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LastUpdate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TargetPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Interest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExpirationDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lnkFreqID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lnkSectorID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lnkSizeID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lnkStyleID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lnkRegID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Note.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SymbolM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MS_ForVal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MS_Date.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MS_Open.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MS_High.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MS_Low.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MS_Close.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MS_Volume.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MS_Periodicity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SymbolY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAlert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAlert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'xtc
        '
        Me.xtc.Location = New System.Drawing.Point(8, 224)
        Me.xtc.Name = "xtc"
        Me.xtc.SelectedTabPage = Me.tpClass
        Me.xtc.Size = New System.Drawing.Size(452, 264)
        Me.xtc.TabIndex = 13
        Me.xtc.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tpClass, Me.tpMSTK, Me.tpYahoo, Me.tpAlerts})
        '
        'tpClass
        '
        Me.tpClass.Controls.Add(Me.LabelControl10)
        Me.tpClass.Controls.Add(Me.lnkSectorID)
        Me.tpClass.Controls.Add(Me.LabelControl11)
        Me.tpClass.Controls.Add(Me.lnkSizeID)
        Me.tpClass.Controls.Add(Me.LabelControl12)
        Me.tpClass.Controls.Add(Me.lnkStyleID)
        Me.tpClass.Controls.Add(Me.LabelControl13)
        Me.tpClass.Controls.Add(Me.lnkRegID)
        Me.tpClass.Controls.Add(Me.LabelControl14)
        Me.tpClass.Controls.Add(Me.GrID)
        Me.tpClass.Controls.Add(Me.LabelControl15)
        Me.tpClass.Controls.Add(Me.Note)
        Me.tpClass.Name = "tpClass"
        Me.tpClass.Size = New System.Drawing.Size(445, 235)
        Me.tpClass.Text = "Classification"
        '
        'tpMSTK
        '
        Me.tpMSTK.Controls.Add(Me.grdMS)
        Me.tpMSTK.Controls.Add(Me.LabelControl16)
        Me.tpMSTK.Controls.Add(Me.SymbolM)
        Me.tpMSTK.Controls.Add(Me.LabelControl17)
        Me.tpMSTK.Controls.Add(Me.MS_ForVal)
        Me.tpMSTK.Controls.Add(Me.LabelControl18)
        Me.tpMSTK.Controls.Add(Me.tLocation)
        Me.tpMSTK.Controls.Add(Me.btnLocation)
        Me.tpMSTK.Controls.Add(Me.LabelControl19)
        Me.tpMSTK.Controls.Add(Me.DescriptionM)
        Me.tpMSTK.Controls.Add(Me.LabelControl20)
        Me.tpMSTK.Controls.Add(Me.MS_Date)
        Me.tpMSTK.Controls.Add(Me.LabelControl21)
        Me.tpMSTK.Controls.Add(Me.MS_Open)
        Me.tpMSTK.Controls.Add(Me.LabelControl22)
        Me.tpMSTK.Controls.Add(Me.MS_High)
        Me.tpMSTK.Controls.Add(Me.LabelControl23)
        Me.tpMSTK.Controls.Add(Me.MS_Low)
        Me.tpMSTK.Controls.Add(Me.LabelControl24)
        Me.tpMSTK.Controls.Add(Me.MS_Close)
        Me.tpMSTK.Controls.Add(Me.LabelControl25)
        Me.tpMSTK.Controls.Add(Me.MS_Volume)
        Me.tpMSTK.Controls.Add(Me.LabelControl26)
        Me.tpMSTK.Controls.Add(Me.MS_Periodicity)
        Me.tpMSTK.Name = "tpMSTK"
        Me.tpMSTK.Size = New System.Drawing.Size(445, 235)
        Me.tpMSTK.Text = "MetaStock"
        '
        'tpYahoo
        '
        Me.tpYahoo.Controls.Add(Me.LabelControl27)
        Me.tpYahoo.Controls.Add(Me.SymbolY)
        Me.tpYahoo.Controls.Add(Me.LabelControl28)
        Me.tpYahoo.Controls.Add(Me.DescriptionY)
        Me.tpYahoo.Name = "tpYahoo"
        Me.tpYahoo.Size = New System.Drawing.Size(445, 235)
        Me.tpYahoo.Text = "Yahoo!Fin"
        '
        'tpAlerts
        '
        Me.tpAlerts.Controls.Add(Me.grdAlert)
        Me.tpAlerts.Controls.Add(Me.btnAlertAdd)
        Me.tpAlerts.Controls.Add(Me.btnAlertEdit)
        Me.tpAlerts.Controls.Add(Me.btnAlertDelete)
        Me.tpAlerts.Name = "tpAlerts"
        Me.tpAlerts.Size = New System.Drawing.Size(445, 235)
        Me.tpAlerts.Text = "Alerts"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 15)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl1.TabIndex = 40
        Me.LabelControl1.Text = "Symbol"
        '
        'Symbol
        '
        Me.Symbol.EnterMoveNextControl = True
        Me.Symbol.Location = New System.Drawing.Point(100, 12)
        Me.Symbol.Name = "Symbol"
        Me.Symbol.Properties.MaxLength = 10
        Me.Symbol.Size = New System.Drawing.Size(120, 20)
        Me.Symbol.TabIndex = 0
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(250, 15)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl2.TabIndex = 41
        Me.LabelControl2.Text = "Type"
        '
        'lnkTypeID
        '
        Me.lnkTypeID.Location = New System.Drawing.Point(340, 12)
        Me.lnkTypeID.Name = "lnkTypeID"
        Me.lnkTypeID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lnkTypeID.Properties.NullText = ""
        Me.lnkTypeID.Size = New System.Drawing.Size(120, 20)
        Me.lnkTypeID.TabIndex = 1
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 41)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl3.TabIndex = 42
        Me.LabelControl3.Text = "Description"
        '
        'Description
        '
        Me.Description.EnterMoveNextControl = True
        Me.Description.Location = New System.Drawing.Point(100, 38)
        Me.Description.Name = "Description"
        Me.Description.Properties.MaxLength = 50
        Me.Description.Size = New System.Drawing.Size(360, 20)
        Me.Description.TabIndex = 2
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(12, 67)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl4.TabIndex = 43
        Me.LabelControl4.Text = "Currency"
        '
        'lnkCurrencyID
        '
        Me.lnkCurrencyID.Location = New System.Drawing.Point(100, 64)
        Me.lnkCurrencyID.Name = "lnkCurrencyID"
        Me.lnkCurrencyID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lnkCurrencyID.Properties.NullText = ""
        Me.lnkCurrencyID.Size = New System.Drawing.Size(120, 20)
        Me.lnkCurrencyID.TabIndex = 3
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(250, 67)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl5.TabIndex = 44
        Me.LabelControl5.Text = "Source"
        '
        'lnkSourceID
        '
        Me.lnkSourceID.Location = New System.Drawing.Point(340, 64)
        Me.lnkSourceID.Name = "lnkSourceID"
        Me.lnkSourceID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lnkSourceID.Properties.NullText = ""
        Me.lnkSourceID.Size = New System.Drawing.Size(120, 20)
        Me.lnkSourceID.TabIndex = 4
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(12, 93)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl6.TabIndex = 45
        Me.LabelControl6.Text = "Price"
        '
        'Price
        '
        Me.Price.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Price.EnterMoveNextControl = True
        Me.Price.Location = New System.Drawing.Point(100, 90)
        Me.Price.Name = "Price"
        Me.Price.Properties.DisplayFormat.FormatString = "n4"
        Me.Price.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Price.Properties.EditFormat.FormatString = "n4"
        Me.Price.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Price.Size = New System.Drawing.Size(120, 20)
        Me.Price.TabIndex = 5
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(250, 93)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl7.TabIndex = 46
        Me.LabelControl7.Text = "Price Factor"
        '
        'PriceFactor
        '
        Me.PriceFactor.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.PriceFactor.EnterMoveNextControl = True
        Me.PriceFactor.Location = New System.Drawing.Point(340, 90)
        Me.PriceFactor.Name = "PriceFactor"
        Me.PriceFactor.Properties.DisplayFormat.FormatString = "n2"
        Me.PriceFactor.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PriceFactor.Properties.EditFormat.FormatString = "n2"
        Me.PriceFactor.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.PriceFactor.Size = New System.Drawing.Size(120, 20)
        Me.PriceFactor.TabIndex = 6
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(12, 119)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl8.TabIndex = 47
        Me.LabelControl8.Text = "Fix Price"
        '
        'FixPrice
        '
        Me.FixPrice.Location = New System.Drawing.Point(98, 117)
        Me.FixPrice.Name = "FixPrice"
        Me.FixPrice.Properties.Caption = ""
        Me.FixPrice.Size = New System.Drawing.Size(24, 19)
        Me.FixPrice.TabIndex = 7
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(250, 119)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl9.TabIndex = 48
        Me.LabelControl9.Text = "Last Update"
        '
        'LastUpdate
        '
        Me.LastUpdate.EnterMoveNextControl = True
        Me.LastUpdate.Location = New System.Drawing.Point(340, 116)
        Me.LastUpdate.Name = "LastUpdate"
        Me.LastUpdate.Properties.MaxLength = 20
        Me.LastUpdate.Properties.ReadOnly = True
        Me.LastUpdate.Size = New System.Drawing.Size(120, 20)
        Me.LastUpdate.TabIndex = 30
        Me.LastUpdate.TabStop = False
        '
        'labTargetPrice
        '
        Me.labTargetPrice.Location = New System.Drawing.Point(12, 145)
        Me.labTargetPrice.Name = "labTargetPrice"
        Me.labTargetPrice.Size = New System.Drawing.Size(72, 13)
        Me.labTargetPrice.TabIndex = 49
        Me.labTargetPrice.Text = "Target Price"
        '
        'TargetPrice
        '
        Me.TargetPrice.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TargetPrice.EnterMoveNextControl = True
        Me.TargetPrice.Location = New System.Drawing.Point(100, 142)
        Me.TargetPrice.Name = "TargetPrice"
        Me.TargetPrice.Properties.DisplayFormat.FormatString = "n4"
        Me.TargetPrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TargetPrice.Properties.EditFormat.FormatString = "n4"
        Me.TargetPrice.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TargetPrice.Size = New System.Drawing.Size(120, 20)
        Me.TargetPrice.TabIndex = 8
        '
        'labInterest
        '
        Me.labInterest.Location = New System.Drawing.Point(250, 145)
        Me.labInterest.Name = "labInterest"
        Me.labInterest.Size = New System.Drawing.Size(48, 13)
        Me.labInterest.TabIndex = 50
        Me.labInterest.Text = "Interest"
        '
        'Interest
        '
        Me.Interest.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Interest.EnterMoveNextControl = True
        Me.Interest.Location = New System.Drawing.Point(340, 142)
        Me.Interest.Name = "Interest"
        Me.Interest.Properties.DisplayFormat.FormatString = "n2"
        Me.Interest.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Interest.Properties.EditFormat.FormatString = "n2"
        Me.Interest.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Interest.Size = New System.Drawing.Size(120, 20)
        Me.Interest.TabIndex = 9
        '
        'labPaymentDate
        '
        Me.labPaymentDate.Location = New System.Drawing.Point(12, 171)
        Me.labPaymentDate.Name = "labPaymentDate"
        Me.labPaymentDate.Size = New System.Drawing.Size(72, 13)
        Me.labPaymentDate.TabIndex = 51
        Me.labPaymentDate.Text = "Payment Date"
        '
        'PaymentDate
        '
        Me.PaymentDate.EditValue = Nothing
        Me.PaymentDate.Location = New System.Drawing.Point(100, 168)
        Me.PaymentDate.Name = "PaymentDate"
        Me.PaymentDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PaymentDate.Size = New System.Drawing.Size(120, 20)
        Me.PaymentDate.TabIndex = 10
        '
        'labExpirationDate
        '
        Me.labExpirationDate.Location = New System.Drawing.Point(250, 171)
        Me.labExpirationDate.Name = "labExpirationDate"
        Me.labExpirationDate.Size = New System.Drawing.Size(90, 13)
        Me.labExpirationDate.TabIndex = 52
        Me.labExpirationDate.Text = "Expiration Date"
        '
        'ExpirationDate
        '
        Me.ExpirationDate.EditValue = Nothing
        Me.ExpirationDate.Location = New System.Drawing.Point(340, 168)
        Me.ExpirationDate.Name = "ExpirationDate"
        Me.ExpirationDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ExpirationDate.Size = New System.Drawing.Size(120, 20)
        Me.ExpirationDate.TabIndex = 11
        '
        'labFrequency
        '
        Me.labFrequency.Location = New System.Drawing.Point(12, 197)
        Me.labFrequency.Name = "labFrequency"
        Me.labFrequency.Size = New System.Drawing.Size(54, 13)
        Me.labFrequency.TabIndex = 53
        Me.labFrequency.Text = "Frequency"
        '
        'lnkFreqID
        '
        Me.lnkFreqID.Location = New System.Drawing.Point(100, 194)
        Me.lnkFreqID.Name = "lnkFreqID"
        Me.lnkFreqID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lnkFreqID.Properties.NullText = ""
        Me.lnkFreqID.Size = New System.Drawing.Size(120, 20)
        Me.lnkFreqID.TabIndex = 12
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(10, 13)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl10.TabIndex = 54
        Me.LabelControl10.Text = "Sector"
        '
        'lnkSectorID
        '
        Me.lnkSectorID.Location = New System.Drawing.Point(90, 10)
        Me.lnkSectorID.Name = "lnkSectorID"
        Me.lnkSectorID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lnkSectorID.Properties.NullText = ""
        Me.lnkSectorID.Size = New System.Drawing.Size(150, 20)
        Me.lnkSectorID.TabIndex = 0
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(10, 39)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl11.TabIndex = 55
        Me.LabelControl11.Text = "Size"
        '
        'lnkSizeID
        '
        Me.lnkSizeID.Location = New System.Drawing.Point(90, 36)
        Me.lnkSizeID.Name = "lnkSizeID"
        Me.lnkSizeID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lnkSizeID.Properties.NullText = ""
        Me.lnkSizeID.Size = New System.Drawing.Size(150, 20)
        Me.lnkSizeID.TabIndex = 1
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(10, 65)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl12.TabIndex = 56
        Me.LabelControl12.Text = "Style"
        '
        'lnkStyleID
        '
        Me.lnkStyleID.Location = New System.Drawing.Point(90, 62)
        Me.lnkStyleID.Name = "lnkStyleID"
        Me.lnkStyleID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lnkStyleID.Properties.NullText = ""
        Me.lnkStyleID.Size = New System.Drawing.Size(150, 20)
        Me.lnkStyleID.TabIndex = 2
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(10, 91)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl13.TabIndex = 57
        Me.LabelControl13.Text = "Region"
        '
        'lnkRegID
        '
        Me.lnkRegID.Location = New System.Drawing.Point(90, 88)
        Me.lnkRegID.Name = "lnkRegID"
        Me.lnkRegID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lnkRegID.Properties.NullText = ""
        Me.lnkRegID.Size = New System.Drawing.Size(150, 20)
        Me.lnkRegID.TabIndex = 3
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(10, 117)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl14.TabIndex = 58
        Me.LabelControl14.Text = "Group"
        '
        'GrID
        '
        Me.GrID.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GrID.EnterMoveNextControl = True
        Me.GrID.Location = New System.Drawing.Point(90, 114)
        Me.GrID.Name = "GrID"
        Me.GrID.Properties.DisplayFormat.FormatString = "n0"
        Me.GrID.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GrID.Properties.EditFormat.FormatString = "n0"
        Me.GrID.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GrID.Properties.MaxValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.GrID.Size = New System.Drawing.Size(60, 20)
        Me.GrID.TabIndex = 4
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(10, 143)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl15.TabIndex = 59
        Me.LabelControl15.Text = "Note"
        '
        'Note
        '
        Me.Note.EnterMoveNextControl = True
        Me.Note.Location = New System.Drawing.Point(90, 140)
        Me.Note.Name = "Note"
        Me.Note.Size = New System.Drawing.Size(340, 20)
        Me.Note.TabIndex = 5
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(10, 13)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(84, 13)
        Me.LabelControl16.TabIndex = 60
        Me.LabelControl16.Text = "Metastk.Symbol"
        '
        'SymbolM
        '
        Me.SymbolM.EnterMoveNextControl = True
        Me.SymbolM.Location = New System.Drawing.Point(100, 10)
        Me.SymbolM.Name = "SymbolM"
        Me.SymbolM.Properties.MaxLength = 10
        Me.SymbolM.Size = New System.Drawing.Size(100, 20)
        Me.SymbolM.TabIndex = 0
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(250, 13)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl17.TabIndex = 61
        Me.LabelControl17.Text = "Selected"
        '
        'MS_ForVal
        '
        Me.MS_ForVal.Location = New System.Drawing.Point(320, 10)
        Me.MS_ForVal.Name = "MS_ForVal"
        Me.MS_ForVal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.MS_ForVal.Properties.NullText = ""
        Me.MS_ForVal.Size = New System.Drawing.Size(110, 20)
        Me.MS_ForVal.TabIndex = 1
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(10, 39)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl18.TabIndex = 62
        Me.LabelControl18.Text = "Location"
        '
        'tLocation
        '
        Me.tLocation.EnterMoveNextControl = True
        Me.tLocation.Location = New System.Drawing.Point(100, 36)
        Me.tLocation.Name = "tLocation"
        Me.tLocation.Properties.MaxLength = 500
        Me.tLocation.Properties.ReadOnly = True
        Me.tLocation.Size = New System.Drawing.Size(298, 20)
        Me.tLocation.TabIndex = 2
        Me.tLocation.TabStop = False
        '
        'btnLocation
        '
        Me.btnLocation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLocation.Image = My.Resources.Resources._1280757285_folder_select
        Me.btnLocation.Location = New System.Drawing.Point(404, 34)
        Me.btnLocation.Name = "btnLocation"
        Me.btnLocation.Size = New System.Drawing.Size(26, 22)
        Me.btnLocation.TabIndex = 3
        Me.btnLocation.TabStop = False
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(10, 65)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl19.TabIndex = 63
        Me.LabelControl19.Text = "Description"
        '
        'DescriptionM
        '
        Me.DescriptionM.EnterMoveNextControl = True
        Me.DescriptionM.Location = New System.Drawing.Point(100, 62)
        Me.DescriptionM.Name = "DescriptionM"
        Me.DescriptionM.Properties.MaxLength = 50
        Me.DescriptionM.Size = New System.Drawing.Size(330, 20)
        Me.DescriptionM.TabIndex = 4
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(10, 91)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl20.TabIndex = 64
        Me.LabelControl20.Text = "Date"
        '
        'MS_Date
        '
        Me.MS_Date.EnterMoveNextControl = True
        Me.MS_Date.Location = New System.Drawing.Point(100, 88)
        Me.MS_Date.Name = "MS_Date"
        Me.MS_Date.Properties.MaxLength = 10
        Me.MS_Date.Properties.ReadOnly = True
        Me.MS_Date.Size = New System.Drawing.Size(100, 20)
        Me.MS_Date.TabIndex = 20
        Me.MS_Date.TabStop = False
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(250, 91)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl21.TabIndex = 65
        Me.LabelControl21.Text = "Open"
        '
        'MS_Open
        '
        Me.MS_Open.EnterMoveNextControl = True
        Me.MS_Open.Location = New System.Drawing.Point(320, 88)
        Me.MS_Open.Name = "MS_Open"
        Me.MS_Open.Properties.ReadOnly = True
        Me.MS_Open.Size = New System.Drawing.Size(110, 20)
        Me.MS_Open.TabIndex = 21
        Me.MS_Open.TabStop = False
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(10, 117)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl22.TabIndex = 66
        Me.LabelControl22.Text = "High"
        '
        'MS_High
        '
        Me.MS_High.EnterMoveNextControl = True
        Me.MS_High.Location = New System.Drawing.Point(100, 114)
        Me.MS_High.Name = "MS_High"
        Me.MS_High.Properties.ReadOnly = True
        Me.MS_High.Size = New System.Drawing.Size(100, 20)
        Me.MS_High.TabIndex = 22
        Me.MS_High.TabStop = False
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(250, 117)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(18, 13)
        Me.LabelControl23.TabIndex = 67
        Me.LabelControl23.Text = "Low"
        '
        'MS_Low
        '
        Me.MS_Low.EnterMoveNextControl = True
        Me.MS_Low.Location = New System.Drawing.Point(320, 114)
        Me.MS_Low.Name = "MS_Low"
        Me.MS_Low.Properties.ReadOnly = True
        Me.MS_Low.Size = New System.Drawing.Size(110, 20)
        Me.MS_Low.TabIndex = 23
        Me.MS_Low.TabStop = False
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(10, 143)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl24.TabIndex = 68
        Me.LabelControl24.Text = "Close"
        '
        'MS_Close
        '
        Me.MS_Close.EnterMoveNextControl = True
        Me.MS_Close.Location = New System.Drawing.Point(100, 140)
        Me.MS_Close.Name = "MS_Close"
        Me.MS_Close.Properties.ReadOnly = True
        Me.MS_Close.Size = New System.Drawing.Size(100, 20)
        Me.MS_Close.TabIndex = 24
        Me.MS_Close.TabStop = False
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(250, 143)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl25.TabIndex = 69
        Me.LabelControl25.Text = "Volume"
        '
        'MS_Volume
        '
        Me.MS_Volume.EnterMoveNextControl = True
        Me.MS_Volume.Location = New System.Drawing.Point(320, 140)
        Me.MS_Volume.Name = "MS_Volume"
        Me.MS_Volume.Properties.ReadOnly = True
        Me.MS_Volume.Size = New System.Drawing.Size(110, 20)
        Me.MS_Volume.TabIndex = 25
        Me.MS_Volume.TabStop = False
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(10, 169)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl26.TabIndex = 70
        Me.LabelControl26.Text = "Periodicity"
        '
        'MS_Periodicity
        '
        Me.MS_Periodicity.EnterMoveNextControl = True
        Me.MS_Periodicity.Location = New System.Drawing.Point(100, 166)
        Me.MS_Periodicity.Name = "MS_Periodicity"
        Me.MS_Periodicity.Properties.MaxLength = 20
        Me.MS_Periodicity.Properties.ReadOnly = True
        Me.MS_Periodicity.Size = New System.Drawing.Size(100, 20)
        Me.MS_Periodicity.TabIndex = 26
        Me.MS_Periodicity.TabStop = False
        '
        'LabelControl27
        '
        Me.LabelControl27.Location = New System.Drawing.Point(10, 13)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl27.TabIndex = 71
        Me.LabelControl27.Text = "Yahoo Symbol"
        '
        'SymbolY
        '
        Me.SymbolY.EnterMoveNextControl = True
        Me.SymbolY.Location = New System.Drawing.Point(100, 10)
        Me.SymbolY.Name = "SymbolY"
        Me.SymbolY.Properties.MaxLength = 10
        Me.SymbolY.Size = New System.Drawing.Size(100, 20)
        Me.SymbolY.TabIndex = 0
        '
        'LabelControl28
        '
        Me.LabelControl28.Location = New System.Drawing.Point(10, 39)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl28.TabIndex = 72
        Me.LabelControl28.Text = "Description"
        '
        'DescriptionY
        '
        Me.DescriptionY.EnterMoveNextControl = True
        Me.DescriptionY.Location = New System.Drawing.Point(100, 36)
        Me.DescriptionY.Name = "DescriptionY"
        Me.DescriptionY.Properties.MaxLength = 50
        Me.DescriptionY.Size = New System.Drawing.Size(330, 20)
        Me.DescriptionY.TabIndex = 1
        '
        'btnAlertAdd
        '
        Me.btnAlertAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAlertAdd.Location = New System.Drawing.Point(360, 10)
        Me.btnAlertAdd.Name = "btnAlertAdd"
        Me.btnAlertAdd.Size = New System.Drawing.Size(75, 22)
        Me.btnAlertAdd.TabIndex = 1
        Me.btnAlertAdd.Text = "Add"
        '
        'btnAlertEdit
        '
        Me.btnAlertEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAlertEdit.Location = New System.Drawing.Point(360, 38)
        Me.btnAlertEdit.Name = "btnAlertEdit"
        Me.btnAlertEdit.Size = New System.Drawing.Size(75, 22)
        Me.btnAlertEdit.TabIndex = 2
        Me.btnAlertEdit.Text = "Edit"
        '
        'btnAlertDelete
        '
        Me.btnAlertDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAlertDelete.Location = New System.Drawing.Point(360, 66)
        Me.btnAlertDelete.Name = "btnAlertDelete"
        Me.btnAlertDelete.Size = New System.Drawing.Size(75, 22)
        Me.btnAlertDelete.TabIndex = 3
        Me.btnAlertDelete.Text = "Delete"
        '
        'grdMS
        '
        Me.grdMS.Location = New System.Drawing.Point(10, 62)
        Me.grdMS.MainView = Me.gvMS
        Me.grdMS.Name = "grdMS"
        Me.grdMS.Size = New System.Drawing.Size(425, 165)
        Me.grdMS.TabIndex = 5
        Me.grdMS.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvMS})
        Me.grdMS.Visible = False
        '
        'gvMS
        '
        Me.gvMS.GridControl = Me.grdMS
        Me.gvMS.Name = "gvMS"
        Me.gvMS.OptionsBehavior.Editable = False
        Me.gvMS.OptionsCustomization.AllowFilter = False
        Me.gvMS.OptionsCustomization.AllowGroup = False
        Me.gvMS.OptionsMenu.EnableColumnMenu = False
        Me.gvMS.OptionsView.ShowGroupPanel = False
        '
        'grdAlert
        '
        Me.grdAlert.Location = New System.Drawing.Point(10, 10)
        Me.grdAlert.MainView = Me.gvAlert
        Me.grdAlert.Name = "grdAlert"
        Me.grdAlert.Size = New System.Drawing.Size(340, 215)
        Me.grdAlert.TabIndex = 0
        Me.grdAlert.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvAlert})
        '
        'gvAlert
        '
        Me.gvAlert.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colAlertID, Me.colXField, Me.colXOp, Me.colXValue, Me.colAlertType})
        Me.gvAlert.GridControl = Me.grdAlert
        Me.gvAlert.Name = "gvAlert"
        Me.gvAlert.OptionsBehavior.Editable = False
        Me.gvAlert.OptionsCustomization.AllowFilter = False
        Me.gvAlert.OptionsCustomization.AllowGroup = False
        Me.gvAlert.OptionsMenu.EnableColumnMenu = False
        Me.gvAlert.OptionsView.ShowGroupPanel = False
        '
        'colAlertID
        '
        Me.colAlertID.FieldName = "AlertID"
        Me.colAlertID.Name = "colAlertID"
        '
        'colXField
        '
        Me.colXField.Caption = "Field"
        Me.colXField.FieldName = "XField"
        Me.colXField.Name = "colXField"
        Me.colXField.Visible = True
        Me.colXField.VisibleIndex = 0
        Me.colXField.Width = 110
        '
        'colXOp
        '
        Me.colXOp.Caption = "Op"
        Me.colXOp.FieldName = "XOp"
        Me.colXOp.Name = "colXOp"
        Me.colXOp.Visible = True
        Me.colXOp.VisibleIndex = 1
        Me.colXOp.Width = 40
        '
        'colXValue
        '
        Me.colXValue.Caption = "Value"
        Me.colXValue.FieldName = "XValue"
        Me.colXValue.Name = "colXValue"
        Me.colXValue.Visible = True
        Me.colXValue.VisibleIndex = 2
        Me.colXValue.Width = 80
        '
        'colAlertType
        '
        Me.colAlertType.Caption = "Action"
        Me.colAlertType.FieldName = "AlertType"
        Me.colAlertType.Name = "colAlertType"
        Me.colAlertType.Visible = True
        Me.colAlertType.VisibleIndex = 3
        Me.colAlertType.Width = 100
        '
        'btnCancel
        '
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(385, 496)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 22)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.Location = New System.Drawing.Point(304, 496)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 22)
        Me.btnOK.TabIndex = 14
        Me.btnOK.Text = "OK"
        '
        'fSecurity
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(468, 526)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.xtc)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.Symbol)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.lnkTypeID)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.Description)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.lnkCurrencyID)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.lnkSourceID)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.Price)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.PriceFactor)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.FixPrice)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.LastUpdate)
        Me.Controls.Add(Me.labTargetPrice)
        Me.Controls.Add(Me.TargetPrice)
        Me.Controls.Add(Me.labInterest)
        Me.Controls.Add(Me.Interest)
        Me.Controls.Add(Me.labPaymentDate)
        Me.Controls.Add(Me.PaymentDate)
        Me.Controls.Add(Me.labExpirationDate)
        Me.Controls.Add(Me.ExpirationDate)
        Me.Controls.Add(Me.labFrequency)
        Me.Controls.Add(Me.lnkFreqID)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fSecurity"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Security"
        CType(Me.xtc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtc.ResumeLayout(False)
        Me.tpClass.ResumeLayout(False)
        Me.tpClass.PerformLayout()
        Me.tpMSTK.ResumeLayout(False)
        Me.tpMSTK.PerformLayout()
        Me.tpYahoo.ResumeLayout(False)
        Me.tpYahoo.PerformLayout()
        Me.tpAlerts.ResumeLayout(False)
        Me.tpAlerts.PerformLayout()
        CType(Me.Symbol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lnkTypeID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Description.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lnkCurrencyID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lnkSourceID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Price.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceFactor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FixPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LastUpdate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TargetPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Interest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExpirationDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lnkFreqID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lnkSectorID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lnkSizeID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lnkStyleID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lnkRegID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Note.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SymbolM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MS_ForVal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MS_Date.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MS_Open.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MS_High.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MS_Low.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MS_Close.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MS_Volume.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MS_Periodicity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SymbolY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAlert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvAlert, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents xtc As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tpClass As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tpMSTK As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tpYahoo As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tpAlerts As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Symbol As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lnkTypeID As QUAMENO.SwLookUpEditControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Description As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lnkCurrencyID As QUAMENO.SwLookUpEditControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lnkSourceID As QUAMENO.SwLookUpEditControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Price As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PriceFactor As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FixPrice As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LastUpdate As QUAMENO.SwTextEdit
    Friend WithEvents labTargetPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TargetPrice As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents labInterest As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Interest As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents labPaymentDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PaymentDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents labExpirationDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExpirationDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents labFrequency As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lnkFreqID As QUAMENO.SwLookUpEditControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lnkSectorID As QUAMENO.SwLookUpEditControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lnkSizeID As QUAMENO.SwLookUpEditControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lnkStyleID As QUAMENO.SwLookUpEditControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lnkRegID As QUAMENO.SwLookUpEditControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GrID As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Note As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SymbolM As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MS_ForVal As QUAMENO.SwLookUpEditControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tLocation As QUAMENO.SwTextEdit
    Friend WithEvents btnLocation As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DescriptionM As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MS_Date As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MS_Open As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MS_High As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MS_Low As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MS_Close As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MS_Volume As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MS_Periodicity As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SymbolY As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DescriptionY As QUAMENO.SwTextEdit
    Friend WithEvents btnAlertAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAlertEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAlertDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grdMS As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvMS As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents grdAlert As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvAlert As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colAlertID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colXField As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colXOp As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colXValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAlertType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
End Class
