Partial Class fImportTransactions
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  

    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStatus = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbAction = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.tXRfill = New DevExpress.XtraEditors.SpinEdit()
        Me.cmbXRate = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbAmount = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbOtherFee = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.bActionMap = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbCurrencyFill = New QUAMENO.SwLookUpEditControl()
        Me.cmbNote = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbCurrency = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbTax = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbInterest = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbFee = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPrice = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbQuantity = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbDescription = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSymbol = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbLotFill = New QUAMENO.SwLookUpEditControl()
        Me.cmbStatusFill = New QUAMENO.SwLookUpEditControl()
        Me.cmbDate = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Price = New DevExpress.XtraEditors.LabelControl()
        Me.cmbLot = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.cFirst = New DevExpress.XtraEditors.CheckEdit()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cFieldSeparator = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbTemplate = New QUAMENO.SwLookUpEditControl()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.tLines = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.lSample = New DevExpress.XtraEditors.LabelControl()
        Me.cmbDateOrder = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbYearFormat = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbDateSeparator = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbDateFormat = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbPortfolio = New QUAMENO.SwLookUpEditControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.btnLocation = New DevExpress.XtraEditors.SimpleButton()
        Me.Location = New QUAMENO.SwTextEdit(Me.components)
        CType(Me.cmbStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAction.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.tXRfill.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbXRate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbOtherFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurrencyFill.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbInterest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbQuantity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSymbol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLotFill.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStatusFill.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLot.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cFirst.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.cFieldSeparator.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTemplate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tLines.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDateOrder.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbYearFormat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDateSeparator.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDateFormat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPortfolio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Location.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(7, 285)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl7.TabIndex = 61
        Me.LabelControl7.Text = "Preview"
        '
        'cmbStatus
        '
        Me.cmbStatus.Location = New System.Drawing.Point(83, 39)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbStatus.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbStatus.Size = New System.Drawing.Size(100, 20)
        Me.cmbStatus.TabIndex = 30
        '
        'cmbAction
        '
        Me.cmbAction.Location = New System.Drawing.Point(83, 13)
        Me.cmbAction.Name = "cmbAction"
        Me.cmbAction.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbAction.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbAction.Size = New System.Drawing.Size(100, 20)
        Me.cmbAction.TabIndex = 28
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton2.Enabled = False
        Me.SimpleButton2.Location = New System.Drawing.Point(370, 260)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton2.TabIndex = 60
        Me.SimpleButton2.Text = "Import"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(13, 42)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl3.TabIndex = 29
        Me.LabelControl3.Text = "Status"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(13, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl1.TabIndex = 27
        Me.LabelControl1.Text = "Action"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 309)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(1094, 411)
        Me.DataGridView1.TabIndex = 47
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(13, 68)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(15, 13)
        Me.LabelControl4.TabIndex = 31
        Me.LabelControl4.Text = "Lot"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(370, 12)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl2.TabIndex = 53
        Me.LabelControl2.Text = "Mapping"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.tXRfill)
        Me.Panel2.Controls.Add(Me.cmbXRate)
        Me.Panel2.Controls.Add(Me.LabelControl26)
        Me.Panel2.Controls.Add(Me.cmbAmount)
        Me.Panel2.Controls.Add(Me.LabelControl24)
        Me.Panel2.Controls.Add(Me.cmbOtherFee)
        Me.Panel2.Controls.Add(Me.LabelControl21)
        Me.Panel2.Controls.Add(Me.bActionMap)
        Me.Panel2.Controls.Add(Me.cmbCurrencyFill)
        Me.Panel2.Controls.Add(Me.cmbNote)
        Me.Panel2.Controls.Add(Me.LabelControl22)
        Me.Panel2.Controls.Add(Me.cmbCurrency)
        Me.Panel2.Controls.Add(Me.LabelControl23)
        Me.Panel2.Controls.Add(Me.cmbTax)
        Me.Panel2.Controls.Add(Me.cmbInterest)
        Me.Panel2.Controls.Add(Me.LabelControl15)
        Me.Panel2.Controls.Add(Me.cmbFee)
        Me.Panel2.Controls.Add(Me.LabelControl14)
        Me.Panel2.Controls.Add(Me.cmbPrice)
        Me.Panel2.Controls.Add(Me.LabelControl13)
        Me.Panel2.Controls.Add(Me.cmbQuantity)
        Me.Panel2.Controls.Add(Me.LabelControl12)
        Me.Panel2.Controls.Add(Me.cmbDescription)
        Me.Panel2.Controls.Add(Me.LabelControl11)
        Me.Panel2.Controls.Add(Me.cmbSymbol)
        Me.Panel2.Controls.Add(Me.LabelControl10)
        Me.Panel2.Controls.Add(Me.cmbLotFill)
        Me.Panel2.Controls.Add(Me.cmbStatusFill)
        Me.Panel2.Controls.Add(Me.cmbDate)
        Me.Panel2.Controls.Add(Me.Price)
        Me.Panel2.Controls.Add(Me.cmbLot)
        Me.Panel2.Controls.Add(Me.LabelControl4)
        Me.Panel2.Controls.Add(Me.cmbStatus)
        Me.Panel2.Controls.Add(Me.LabelControl3)
        Me.Panel2.Controls.Add(Me.cmbAction)
        Me.Panel2.Controls.Add(Me.LabelControl1)
        Me.Panel2.Location = New System.Drawing.Point(370, 30)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(721, 224)
        Me.Panel2.TabIndex = 52
        '
        'tXRfill
        '
        Me.tXRfill.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.tXRfill.Location = New System.Drawing.Point(439, 169)
        Me.tXRfill.Name = "tXRfill"
        Me.tXRfill.Properties.DisplayFormat.FormatString = "n4"
        Me.tXRfill.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.tXRfill.Properties.EditFormat.FormatString = "n4"
        Me.tXRfill.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.tXRfill.Size = New System.Drawing.Size(49, 20)
        Me.tXRfill.TabIndex = 82
        Me.tXRfill.Visible = False
        '
        'cmbXRate
        '
        Me.cmbXRate.Location = New System.Drawing.Point(333, 169)
        Me.cmbXRate.Name = "cmbXRate"
        Me.cmbXRate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbXRate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbXRate.Size = New System.Drawing.Size(100, 20)
        Me.cmbXRate.TabIndex = 81
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(263, 172)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl26.TabIndex = 80
        Me.LabelControl26.Text = "X-Rate"
        '
        'cmbAmount
        '
        Me.cmbAmount.Location = New System.Drawing.Point(83, 195)
        Me.cmbAmount.Name = "cmbAmount"
        Me.cmbAmount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbAmount.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbAmount.Size = New System.Drawing.Size(100, 20)
        Me.cmbAmount.TabIndex = 79
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(13, 198)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl24.TabIndex = 78
        Me.LabelControl24.Text = "Amount"
        '
        'cmbOtherFee
        '
        Me.cmbOtherFee.Location = New System.Drawing.Point(333, 91)
        Me.cmbOtherFee.Name = "cmbOtherFee"
        Me.cmbOtherFee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbOtherFee.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbOtherFee.Size = New System.Drawing.Size(100, 20)
        Me.cmbOtherFee.TabIndex = 77
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(263, 94)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl21.TabIndex = 76
        Me.LabelControl21.Text = "Other Fee"
        '
        'bActionMap
        '
        Me.bActionMap.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bActionMap.Enabled = False
        Me.bActionMap.Location = New System.Drawing.Point(189, 10)
        Me.bActionMap.Name = "bActionMap"
        Me.bActionMap.Size = New System.Drawing.Size(23, 23)
        Me.bActionMap.TabIndex = 75
        Me.bActionMap.Text = "..."
        Me.bActionMap.ToolTip = "Action Matching"
        '
        'cmbCurrencyFill
        '
        Me.cmbCurrencyFill.Location = New System.Drawing.Point(439, 117)
        Me.cmbCurrencyFill.Name = "cmbCurrencyFill"
        Me.cmbCurrencyFill.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.cmbCurrencyFill.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.cmbCurrencyFill.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.cmbCurrencyFill.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.cmbCurrencyFill.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbCurrencyFill.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCurrencyFill.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCurrencyFill.Properties.NullText = ""
        Me.cmbCurrencyFill.Size = New System.Drawing.Size(49, 20)
        Me.cmbCurrencyFill.TabIndex = 59
        Me.cmbCurrencyFill.Visible = False
        '
        'cmbNote
        '
        Me.cmbNote.Location = New System.Drawing.Point(333, 143)
        Me.cmbNote.Name = "cmbNote"
        Me.cmbNote.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbNote.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbNote.Size = New System.Drawing.Size(100, 20)
        Me.cmbNote.TabIndex = 57
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(263, 146)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl22.TabIndex = 56
        Me.LabelControl22.Text = "Note"
        '
        'cmbCurrency
        '
        Me.cmbCurrency.Location = New System.Drawing.Point(333, 117)
        Me.cmbCurrency.Name = "cmbCurrency"
        Me.cmbCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCurrency.Size = New System.Drawing.Size(100, 20)
        Me.cmbCurrency.TabIndex = 55
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(263, 120)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl23.TabIndex = 54
        Me.LabelControl23.Text = "Currency"
        '
        'cmbTax
        '
        Me.cmbTax.Location = New System.Drawing.Point(450, 13)
        Me.cmbTax.Name = "cmbTax"
        Me.cmbTax.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTax.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbTax.Size = New System.Drawing.Size(25, 20)
        Me.cmbTax.TabIndex = 51
        Me.cmbTax.Visible = False
        '
        'cmbInterest
        '
        Me.cmbInterest.Location = New System.Drawing.Point(333, 65)
        Me.cmbInterest.Name = "cmbInterest"
        Me.cmbInterest.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbInterest.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbInterest.Size = New System.Drawing.Size(100, 20)
        Me.cmbInterest.TabIndex = 49
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(263, 68)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl15.TabIndex = 48
        Me.LabelControl15.Text = "Accrued Int"
        '
        'cmbFee
        '
        Me.cmbFee.Location = New System.Drawing.Point(333, 39)
        Me.cmbFee.Name = "cmbFee"
        Me.cmbFee.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbFee.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbFee.Size = New System.Drawing.Size(100, 20)
        Me.cmbFee.TabIndex = 47
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(263, 42)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl14.TabIndex = 46
        Me.LabelControl14.Text = "Commission"
        '
        'cmbPrice
        '
        Me.cmbPrice.Location = New System.Drawing.Point(333, 13)
        Me.cmbPrice.Name = "cmbPrice"
        Me.cmbPrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPrice.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbPrice.Size = New System.Drawing.Size(100, 20)
        Me.cmbPrice.TabIndex = 45
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(263, 16)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl13.TabIndex = 44
        Me.LabelControl13.Text = "Price"
        '
        'cmbQuantity
        '
        Me.cmbQuantity.Location = New System.Drawing.Point(83, 169)
        Me.cmbQuantity.Name = "cmbQuantity"
        Me.cmbQuantity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbQuantity.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbQuantity.Size = New System.Drawing.Size(100, 20)
        Me.cmbQuantity.TabIndex = 43
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(13, 172)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl12.TabIndex = 42
        Me.LabelControl12.Text = "Quantity"
        '
        'cmbDescription
        '
        Me.cmbDescription.Location = New System.Drawing.Point(83, 143)
        Me.cmbDescription.Name = "cmbDescription"
        Me.cmbDescription.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDescription.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbDescription.Size = New System.Drawing.Size(100, 20)
        Me.cmbDescription.TabIndex = 41
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(13, 146)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl11.TabIndex = 40
        Me.LabelControl11.Text = "Description"
        '
        'cmbSymbol
        '
        Me.cmbSymbol.Location = New System.Drawing.Point(83, 117)
        Me.cmbSymbol.Name = "cmbSymbol"
        Me.cmbSymbol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSymbol.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSymbol.Size = New System.Drawing.Size(100, 20)
        Me.cmbSymbol.TabIndex = 39
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(13, 120)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl10.TabIndex = 38
        Me.LabelControl10.Text = "Symbol"
        '
        'cmbLotFill
        '
        Me.cmbLotFill.Location = New System.Drawing.Point(189, 65)
        Me.cmbLotFill.Name = "cmbLotFill"
        Me.cmbLotFill.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.cmbLotFill.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.cmbLotFill.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.cmbLotFill.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.cmbLotFill.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbLotFill.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbLotFill.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLotFill.Properties.NullText = ""
        Me.cmbLotFill.Size = New System.Drawing.Size(64, 20)
        Me.cmbLotFill.TabIndex = 37
        Me.cmbLotFill.Visible = False
        '
        'cmbStatusFill
        '
        Me.cmbStatusFill.Location = New System.Drawing.Point(189, 39)
        Me.cmbStatusFill.Name = "cmbStatusFill"
        Me.cmbStatusFill.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.cmbStatusFill.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.cmbStatusFill.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.cmbStatusFill.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.cmbStatusFill.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbStatusFill.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbStatusFill.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbStatusFill.Properties.NullText = ""
        Me.cmbStatusFill.Size = New System.Drawing.Size(64, 20)
        Me.cmbStatusFill.TabIndex = 36
        Me.cmbStatusFill.Visible = False
        '
        'cmbDate
        '
        Me.cmbDate.Location = New System.Drawing.Point(83, 91)
        Me.cmbDate.Name = "cmbDate"
        Me.cmbDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDate.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbDate.Size = New System.Drawing.Size(100, 20)
        Me.cmbDate.TabIndex = 34
        '
        'Price
        '
        Me.Price.Location = New System.Drawing.Point(13, 94)
        Me.Price.Name = "Price"
        Me.Price.Size = New System.Drawing.Size(23, 13)
        Me.Price.TabIndex = 33
        Me.Price.Text = "Date"
        '
        'cmbLot
        '
        Me.cmbLot.Location = New System.Drawing.Point(83, 65)
        Me.cmbLot.Name = "cmbLot"
        Me.cmbLot.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbLot.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbLot.Size = New System.Drawing.Size(100, 20)
        Me.cmbLot.TabIndex = 32
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(7, 38)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl8.TabIndex = 49
        Me.LabelControl8.Text = "Location"
        '
        'cFirst
        '
        Me.cFirst.EditValue = True
        Me.cFirst.Location = New System.Drawing.Point(88, 84)
        Me.cFirst.Name = "cFirst"
        Me.cFirst.Properties.Caption = "First line contains headers"
        Me.cFirst.Size = New System.Drawing.Size(204, 19)
        Me.cFirst.TabIndex = 57
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cFieldSeparator)
        Me.Panel1.Controls.Add(Me.LabelControl27)
        Me.Panel1.Controls.Add(Me.btnDelete)
        Me.Panel1.Controls.Add(Me.LabelControl6)
        Me.Panel1.Controls.Add(Me.cmbTemplate)
        Me.Panel1.Controls.Add(Me.SimpleButton4)
        Me.Panel1.Controls.Add(Me.SimpleButton3)
        Me.Panel1.Controls.Add(Me.SimpleButton1)
        Me.Panel1.Controls.Add(Me.LabelControl20)
        Me.Panel1.Controls.Add(Me.tLines)
        Me.Panel1.Controls.Add(Me.LabelControl19)
        Me.Panel1.Controls.Add(Me.lSample)
        Me.Panel1.Controls.Add(Me.cmbDateOrder)
        Me.Panel1.Controls.Add(Me.LabelControl5)
        Me.Panel1.Controls.Add(Me.cmbYearFormat)
        Me.Panel1.Controls.Add(Me.LabelControl18)
        Me.Panel1.Controls.Add(Me.cmbDateSeparator)
        Me.Panel1.Controls.Add(Me.LabelControl17)
        Me.Panel1.Controls.Add(Me.cmbDateFormat)
        Me.Panel1.Controls.Add(Me.LabelControl16)
        Me.Panel1.Controls.Add(Me.cmbPortfolio)
        Me.Panel1.Controls.Add(Me.LabelControl9)
        Me.Panel1.Controls.Add(Me.LabelControl7)
        Me.Panel1.Controls.Add(Me.SimpleButton2)
        Me.Panel1.Controls.Add(Me.btnLocation)
        Me.Panel1.Controls.Add(Me.Location)
        Me.Panel1.Controls.Add(Me.LabelControl2)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.LabelControl8)
        Me.Panel1.Controls.Add(Me.cFirst)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1094, 309)
        Me.Panel1.TabIndex = 48
        '
        'cFieldSeparator
        '
        Me.cFieldSeparator.EditValue = ","
        Me.cFieldSeparator.Location = New System.Drawing.Point(90, 61)
        Me.cFieldSeparator.Name = "cFieldSeparator"
        Me.cFieldSeparator.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cFieldSeparator.Properties.Items.AddRange(New Object() {";", ","})
        Me.cFieldSeparator.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cFieldSeparator.Size = New System.Drawing.Size(34, 20)
        Me.cFieldSeparator.TabIndex = 85
        '
        'LabelControl27
        '
        Me.LabelControl27.Location = New System.Drawing.Point(7, 64)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl27.TabIndex = 84
        Me.LabelControl27.Text = "Field Separator"
        '
        'btnDelete
        '
        Me.btnDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDelete.Location = New System.Drawing.Point(317, 6)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(39, 23)
        Me.btnDelete.TabIndex = 83
        Me.btnDelete.Text = "Delete"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(7, 12)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl6.TabIndex = 82
        Me.LabelControl6.Text = "Templates"
        '
        'cmbTemplate
        '
        Me.cmbTemplate.Location = New System.Drawing.Point(90, 9)
        Me.cmbTemplate.Name = "cmbTemplate"
        Me.cmbTemplate.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.cmbTemplate.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.cmbTemplate.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.cmbTemplate.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.cmbTemplate.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbTemplate.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbTemplate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTemplate.Properties.NullText = ""
        Me.cmbTemplate.Size = New System.Drawing.Size(122, 20)
        Me.cmbTemplate.TabIndex = 81
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton4.Location = New System.Drawing.Point(272, 6)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(39, 23)
        Me.SimpleButton4.TabIndex = 80
        Me.SimpleButton4.Text = "Load"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton3.Location = New System.Drawing.Point(227, 6)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(39, 23)
        Me.SimpleButton3.TabIndex = 79
        Me.SimpleButton3.Text = "Save"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton1.Location = New System.Drawing.Point(90, 278)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton1.TabIndex = 78
        Me.SimpleButton1.Text = "Select All"
        Me.SimpleButton1.Visible = False
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(130, 112)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(21, 13)
        Me.LabelControl20.TabIndex = 77
        Me.LabelControl20.Text = "lines"
        Me.LabelControl20.Visible = False
        '
        'tLines
        '
        Me.tLines.EnterMoveNextControl = True
        Me.tLines.Location = New System.Drawing.Point(90, 109)
        Me.tLines.Name = "tLines"
        Me.tLines.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.tLines.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.tLines.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.tLines.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.tLines.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tLines.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.tLines.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.tLines.Properties.MaxLength = 10
        Me.tLines.Size = New System.Drawing.Size(34, 20)
        Me.tLines.TabIndex = 76
        Me.tLines.Visible = False
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(7, 112)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl19.TabIndex = 75
        Me.LabelControl19.Text = "Skip first"
        Me.LabelControl19.Visible = False
        '
        'lSample
        '
        Me.lSample.Location = New System.Drawing.Point(196, 242)
        Me.lSample.Name = "lSample"
        Me.lSample.Size = New System.Drawing.Size(4, 13)
        Me.lSample.TabIndex = 74
        Me.lSample.Text = "-"
        '
        'cmbDateOrder
        '
        Me.cmbDateOrder.Location = New System.Drawing.Point(90, 161)
        Me.cmbDateOrder.Name = "cmbDateOrder"
        Me.cmbDateOrder.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDateOrder.Properties.Items.AddRange(New Object() {"MM DD YY", "DD MM YY", "YY MM DD", "DD MMM YY"})
        Me.cmbDateOrder.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbDateOrder.Size = New System.Drawing.Size(100, 20)
        Me.cmbDateOrder.TabIndex = 71
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(7, 164)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl5.TabIndex = 70
        Me.LabelControl5.Text = "Date Order"
        '
        'cmbYearFormat
        '
        Me.cmbYearFormat.Location = New System.Drawing.Point(90, 239)
        Me.cmbYearFormat.Name = "cmbYearFormat"
        Me.cmbYearFormat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbYearFormat.Properties.Items.AddRange(New Object() {"2 Digit", "4 Digit"})
        Me.cmbYearFormat.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbYearFormat.Size = New System.Drawing.Size(100, 20)
        Me.cmbYearFormat.TabIndex = 69
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(7, 242)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl18.TabIndex = 68
        Me.LabelControl18.Text = "Year Format"
        '
        'cmbDateSeparator
        '
        Me.cmbDateSeparator.Location = New System.Drawing.Point(90, 213)
        Me.cmbDateSeparator.Name = "cmbDateSeparator"
        Me.cmbDateSeparator.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDateSeparator.Properties.Items.AddRange(New Object() {"/", "-", "."})
        Me.cmbDateSeparator.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbDateSeparator.Size = New System.Drawing.Size(47, 20)
        Me.cmbDateSeparator.TabIndex = 67
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(7, 216)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl17.TabIndex = 66
        Me.LabelControl17.Text = "Date Separator"
        '
        'cmbDateFormat
        '
        Me.cmbDateFormat.Location = New System.Drawing.Point(90, 187)
        Me.cmbDateFormat.Name = "cmbDateFormat"
        Me.cmbDateFormat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDateFormat.Properties.Items.AddRange(New Object() {"XX/XX/XX", "XX XX XX", "XXXXXX"})
        Me.cmbDateFormat.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbDateFormat.Size = New System.Drawing.Size(100, 20)
        Me.cmbDateFormat.TabIndex = 65
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(7, 190)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl16.TabIndex = 64
        Me.LabelControl16.Text = "Date Format"
        '
        'cmbPortfolio
        '
        Me.cmbPortfolio.Location = New System.Drawing.Point(90, 135)
        Me.cmbPortfolio.Name = "cmbPortfolio"
        Me.cmbPortfolio.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.cmbPortfolio.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.cmbPortfolio.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.cmbPortfolio.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.cmbPortfolio.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbPortfolio.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbPortfolio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbPortfolio.Properties.NullText = ""
        Me.cmbPortfolio.Size = New System.Drawing.Size(145, 20)
        Me.cmbPortfolio.TabIndex = 63
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(7, 138)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl9.TabIndex = 62
        Me.LabelControl9.Text = "Portfolio"
        '
        'btnLocation
        '
        Me.btnLocation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLocation.Image = My.Resources.Resources._1280757285_folder_select
        Me.btnLocation.Location = New System.Drawing.Point(322, 33)
        Me.btnLocation.Name = "btnLocation"
        Me.btnLocation.Size = New System.Drawing.Size(26, 22)
        Me.btnLocation.TabIndex = 51
        Me.btnLocation.TabStop = False
        '
        'Location
        '
        Me.Location.EnterMoveNextControl = True
        Me.Location.Location = New System.Drawing.Point(90, 35)
        Me.Location.Name = "Location"
        Me.Location.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.Location.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.Location.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.Location.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.Location.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Location.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Location.Properties.MaxLength = 50
        Me.Location.Properties.ReadOnly = True
        Me.Location.Size = New System.Drawing.Size(226, 20)
        Me.Location.TabIndex = 50
        '
        'fImportTransactions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1094, 720)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "fImportTransactions"
        Me.ShowIcon = False
        Me.Text = "Import Transactions"
        CType(Me.cmbStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAction.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.tXRfill.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbXRate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbOtherFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurrencyFill.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbInterest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbQuantity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSymbol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLotFill.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStatusFill.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLot.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cFirst.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.cFieldSeparator.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTemplate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tLines.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDateOrder.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbYearFormat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDateSeparator.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDateFormat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPortfolio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Location.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
