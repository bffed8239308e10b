<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fPreferences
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
        Me.tpGeneral = New DevExpress.XtraTab.XtraTabPage
        Me.btnLocation = New DevExpress.XtraEditors.SimpleButton
        Me.FileLocation = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl
        Me.AU_Time = New DevExpress.XtraEditors.SpinEdit
        Me.tpFormat = New DevExpress.XtraTab.XtraTabPage
        Me.LabYearFormat = New DevExpress.XtraEditors.LabelControl
        Me.LabDateSeparator = New DevExpress.XtraEditors.LabelControl
        Me.LabDateFormat = New DevExpress.XtraEditors.LabelControl
        Me.LabDateOrder = New DevExpress.XtraEditors.LabelControl
        Me.LabNumber = New DevExpress.XtraEditors.LabelControl
        Me.LabTime = New DevExpress.XtraEditors.LabelControl
        Me.LabRatio = New DevExpress.XtraEditors.LabelControl
        Me.LabPercentage = New DevExpress.XtraEditors.LabelControl
        Me.LabSharePrice = New DevExpress.XtraEditors.LabelControl
        Me.LabShareQty = New DevExpress.XtraEditors.LabelControl
        Me.LabAmount = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.F_YearFormat = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.F_DateSeparator = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.F_DateFormat = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.F_DateOrder = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.F_Number = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.F_Time = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.DP_Ratio = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.DP_Percentage = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.DP_SharePrice = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.DP_ShareQty = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.DP_Amount = New DevExpress.XtraEditors.SpinEdit
        Me.tpXRate = New DevExpress.XtraTab.XtraTabPage
        Me.LabDisplayDecPrecision = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.XR_DisplayDecPrecision = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.XR_BaseCurSymbol = New QUAMENO.SwLookUpEditControl
        Me.tpSecurity = New DevExpress.XtraTab.XtraTabPage
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.NoCopy = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl
        Me.Sec_SavePeriodbyMin = New DevExpress.XtraEditors.SpinEdit
        Me.Sec_FilePassword = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl
        Me.tpAU = New DevExpress.XtraTab.XtraTabPage
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl
        Me.AU_TimeU = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl
        Me.AU_DisOW = New DevExpress.XtraEditors.CheckEdit
        Me.gcMH = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl
        Me.AU_Close = New DevExpress.XtraEditors.TimeEdit
        Me.AU_Open = New DevExpress.XtraEditors.TimeEdit
        Me.rgAU_Type = New DevExpress.XtraEditors.RadioGroup
        Me.btnHelp = New DevExpress.XtraEditors.SimpleButton
        Me.btnApply = New DevExpress.XtraEditors.SimpleButton
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton
        CType(Me.xtc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtc.SuspendLayout()
        Me.tpGeneral.SuspendLayout()
        CType(Me.FileLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AU_Time.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpFormat.SuspendLayout()
        CType(Me.F_YearFormat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.F_DateSeparator.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.F_DateFormat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.F_DateOrder.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.F_Number.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.F_Time.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DP_Ratio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DP_Percentage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DP_SharePrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DP_ShareQty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DP_Amount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpXRate.SuspendLayout()
        CType(Me.XR_DisplayDecPrecision.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XR_BaseCurSymbol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpSecurity.SuspendLayout()
        CType(Me.NoCopy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sec_SavePeriodbyMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sec_FilePassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpAU.SuspendLayout()
        CType(Me.AU_TimeU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AU_DisOW.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcMH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcMH.SuspendLayout()
        CType(Me.AU_Close.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AU_Open.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgAU_Type.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'xtc
        '
        Me.xtc.Location = New System.Drawing.Point(6, 9)
        Me.xtc.Name = "xtc"
        Me.xtc.SelectedTabPage = Me.tpXRate
        Me.xtc.Size = New System.Drawing.Size(385, 365)
        Me.xtc.TabIndex = 0
        Me.xtc.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tpGeneral, Me.tpFormat, Me.tpXRate, Me.tpSecurity, Me.tpAU})
        '
        'tpGeneral
        '
        Me.tpGeneral.Controls.Add(Me.btnLocation)
        Me.tpGeneral.Controls.Add(Me.FileLocation)
        Me.tpGeneral.Controls.Add(Me.LabelControl8)
        Me.tpGeneral.Controls.Add(Me.LabelControl24)
        Me.tpGeneral.Controls.Add(Me.LabelControl25)
        Me.tpGeneral.Controls.Add(Me.AU_Time)
        Me.tpGeneral.Name = "tpGeneral"
        Me.tpGeneral.Size = New System.Drawing.Size(378, 336)
        Me.tpGeneral.Text = "General"
        '
        'btnLocation
        '
        Me.btnLocation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLocation.Image = Global.QUAMENO.My.Resources.Resources._1280757285_folder_select
        Me.btnLocation.Location = New System.Drawing.Point(340, 13)
        Me.btnLocation.Name = "btnLocation"
        Me.btnLocation.Size = New System.Drawing.Size(26, 22)
        Me.btnLocation.TabIndex = 28
        Me.btnLocation.TabStop = False
        '
        'FileLocation
        '
        Me.FileLocation.EnterMoveNextControl = True
        Me.FileLocation.Location = New System.Drawing.Point(93, 15)
        Me.FileLocation.Name = "FileLocation"
        Me.FileLocation.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.FileLocation.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.FileLocation.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.FileLocation.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.FileLocation.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.FileLocation.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.FileLocation.Properties.MaxLength = 50
        Me.FileLocation.Properties.ReadOnly = True
        Me.FileLocation.Size = New System.Drawing.Size(241, 20)
        Me.FileLocation.TabIndex = 27
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(10, 18)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl8.TabIndex = 26
        Me.LabelControl8.Text = "Location"
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(10, 57)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(114, 13)
        Me.LabelControl24.TabIndex = 3
        Me.LabelControl24.Text = "Update securities every"
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(245, 57)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl25.TabIndex = 5
        Me.LabelControl25.Text = "minutes"
        '
        'AU_Time
        '
        Me.AU_Time.EditValue = New Decimal(New Integer() {15, 0, 0, 0})
        Me.AU_Time.Location = New System.Drawing.Point(190, 54)
        Me.AU_Time.Name = "AU_Time"
        Me.AU_Time.Properties.Appearance.Options.UseTextOptions = True
        Me.AU_Time.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.AU_Time.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.AU_Time.Properties.DisplayFormat.FormatString = "n0"
        Me.AU_Time.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AU_Time.Properties.EditFormat.FormatString = "n0"
        Me.AU_Time.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AU_Time.Properties.Mask.EditMask = "n0"
        Me.AU_Time.Properties.MaxLength = 2
        Me.AU_Time.Properties.MaxValue = New Decimal(New Integer() {60, 0, 0, 0})
        Me.AU_Time.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.AU_Time.Size = New System.Drawing.Size(51, 20)
        Me.AU_Time.TabIndex = 4
        '
        'tpFormat
        '
        Me.tpFormat.Controls.Add(Me.LabYearFormat)
        Me.tpFormat.Controls.Add(Me.LabDateSeparator)
        Me.tpFormat.Controls.Add(Me.LabDateFormat)
        Me.tpFormat.Controls.Add(Me.LabDateOrder)
        Me.tpFormat.Controls.Add(Me.LabNumber)
        Me.tpFormat.Controls.Add(Me.LabTime)
        Me.tpFormat.Controls.Add(Me.LabRatio)
        Me.tpFormat.Controls.Add(Me.LabPercentage)
        Me.tpFormat.Controls.Add(Me.LabSharePrice)
        Me.tpFormat.Controls.Add(Me.LabShareQty)
        Me.tpFormat.Controls.Add(Me.LabAmount)
        Me.tpFormat.Controls.Add(Me.LabelControl16)
        Me.tpFormat.Controls.Add(Me.LabelControl13)
        Me.tpFormat.Controls.Add(Me.F_YearFormat)
        Me.tpFormat.Controls.Add(Me.LabelControl12)
        Me.tpFormat.Controls.Add(Me.F_DateSeparator)
        Me.tpFormat.Controls.Add(Me.LabelControl11)
        Me.tpFormat.Controls.Add(Me.F_DateFormat)
        Me.tpFormat.Controls.Add(Me.LabelControl10)
        Me.tpFormat.Controls.Add(Me.F_DateOrder)
        Me.tpFormat.Controls.Add(Me.LabelControl9)
        Me.tpFormat.Controls.Add(Me.F_Number)
        Me.tpFormat.Controls.Add(Me.LabelControl7)
        Me.tpFormat.Controls.Add(Me.F_Time)
        Me.tpFormat.Controls.Add(Me.LabelControl6)
        Me.tpFormat.Controls.Add(Me.DP_Ratio)
        Me.tpFormat.Controls.Add(Me.LabelControl5)
        Me.tpFormat.Controls.Add(Me.DP_Percentage)
        Me.tpFormat.Controls.Add(Me.LabelControl4)
        Me.tpFormat.Controls.Add(Me.DP_SharePrice)
        Me.tpFormat.Controls.Add(Me.LabelControl3)
        Me.tpFormat.Controls.Add(Me.DP_ShareQty)
        Me.tpFormat.Controls.Add(Me.LabelControl2)
        Me.tpFormat.Controls.Add(Me.LabelControl1)
        Me.tpFormat.Controls.Add(Me.DP_Amount)
        Me.tpFormat.Name = "tpFormat"
        Me.tpFormat.Size = New System.Drawing.Size(378, 336)
        Me.tpFormat.Text = "Format"
        '
        'LabYearFormat
        '
        Me.LabYearFormat.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabYearFormat.Location = New System.Drawing.Point(252, 307)
        Me.LabYearFormat.Name = "LabYearFormat"
        Me.LabYearFormat.Size = New System.Drawing.Size(90, 13)
        Me.LabYearFormat.TabIndex = 60
        Me.LabYearFormat.Text = "-"
        '
        'LabDateSeparator
        '
        Me.LabDateSeparator.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabDateSeparator.Location = New System.Drawing.Point(252, 281)
        Me.LabDateSeparator.Name = "LabDateSeparator"
        Me.LabDateSeparator.Size = New System.Drawing.Size(90, 13)
        Me.LabDateSeparator.TabIndex = 59
        Me.LabDateSeparator.Text = "-"
        Me.LabDateSeparator.Visible = False
        '
        'LabDateFormat
        '
        Me.LabDateFormat.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabDateFormat.Location = New System.Drawing.Point(252, 255)
        Me.LabDateFormat.Name = "LabDateFormat"
        Me.LabDateFormat.Size = New System.Drawing.Size(90, 13)
        Me.LabDateFormat.TabIndex = 58
        Me.LabDateFormat.Text = "-"
        Me.LabDateFormat.Visible = False
        '
        'LabDateOrder
        '
        Me.LabDateOrder.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabDateOrder.Location = New System.Drawing.Point(252, 229)
        Me.LabDateOrder.Name = "LabDateOrder"
        Me.LabDateOrder.Size = New System.Drawing.Size(90, 13)
        Me.LabDateOrder.TabIndex = 57
        Me.LabDateOrder.Text = "-"
        Me.LabDateOrder.Visible = False
        '
        'LabNumber
        '
        Me.LabNumber.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabNumber.Location = New System.Drawing.Point(252, 203)
        Me.LabNumber.Name = "LabNumber"
        Me.LabNumber.Size = New System.Drawing.Size(90, 13)
        Me.LabNumber.TabIndex = 56
        Me.LabNumber.Text = "-"
        '
        'LabTime
        '
        Me.LabTime.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabTime.Location = New System.Drawing.Point(252, 177)
        Me.LabTime.Name = "LabTime"
        Me.LabTime.Size = New System.Drawing.Size(90, 13)
        Me.LabTime.TabIndex = 55
        Me.LabTime.Text = "-"
        '
        'LabRatio
        '
        Me.LabRatio.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabRatio.Location = New System.Drawing.Point(252, 140)
        Me.LabRatio.Name = "LabRatio"
        Me.LabRatio.Size = New System.Drawing.Size(90, 13)
        Me.LabRatio.TabIndex = 54
        Me.LabRatio.Text = "-"
        '
        'LabPercentage
        '
        Me.LabPercentage.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabPercentage.Location = New System.Drawing.Point(252, 114)
        Me.LabPercentage.Name = "LabPercentage"
        Me.LabPercentage.Size = New System.Drawing.Size(90, 13)
        Me.LabPercentage.TabIndex = 53
        Me.LabPercentage.Text = "-"
        '
        'LabSharePrice
        '
        Me.LabSharePrice.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabSharePrice.Location = New System.Drawing.Point(252, 88)
        Me.LabSharePrice.Name = "LabSharePrice"
        Me.LabSharePrice.Size = New System.Drawing.Size(90, 13)
        Me.LabSharePrice.TabIndex = 52
        Me.LabSharePrice.Text = "-"
        '
        'LabShareQty
        '
        Me.LabShareQty.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabShareQty.Location = New System.Drawing.Point(252, 62)
        Me.LabShareQty.Name = "LabShareQty"
        Me.LabShareQty.Size = New System.Drawing.Size(90, 13)
        Me.LabShareQty.TabIndex = 51
        Me.LabShareQty.Text = "-"
        '
        'LabAmount
        '
        Me.LabAmount.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabAmount.Location = New System.Drawing.Point(252, 36)
        Me.LabAmount.Name = "LabAmount"
        Me.LabAmount.Size = New System.Drawing.Size(90, 13)
        Me.LabAmount.TabIndex = 50
        Me.LabAmount.Text = "-"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Location = New System.Drawing.Point(252, 14)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl16.TabIndex = 49
        Me.LabelControl16.Text = "Examples"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(16, 307)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl13.TabIndex = 48
        Me.LabelControl13.Text = "Year Format"
        '
        'F_YearFormat
        '
        Me.F_YearFormat.EditValue = "4 Digit"
        Me.F_YearFormat.Location = New System.Drawing.Point(116, 304)
        Me.F_YearFormat.Name = "F_YearFormat"
        Me.F_YearFormat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.F_YearFormat.Properties.Items.AddRange(New Object() {"4 Digit", "2 Digit"})
        Me.F_YearFormat.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.F_YearFormat.Size = New System.Drawing.Size(100, 20)
        Me.F_YearFormat.TabIndex = 47
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(16, 281)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl12.TabIndex = 46
        Me.LabelControl12.Text = "Date Separator"
        '
        'F_DateSeparator
        '
        Me.F_DateSeparator.EditValue = "/"
        Me.F_DateSeparator.Location = New System.Drawing.Point(116, 278)
        Me.F_DateSeparator.Name = "F_DateSeparator"
        Me.F_DateSeparator.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.F_DateSeparator.Properties.Items.AddRange(New Object() {"/", "-", "."})
        Me.F_DateSeparator.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.F_DateSeparator.Size = New System.Drawing.Size(100, 20)
        Me.F_DateSeparator.TabIndex = 45
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(16, 255)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl11.TabIndex = 44
        Me.LabelControl11.Text = "Date Format"
        '
        'F_DateFormat
        '
        Me.F_DateFormat.EditValue = "XX/XX/XX"
        Me.F_DateFormat.Location = New System.Drawing.Point(116, 252)
        Me.F_DateFormat.Name = "F_DateFormat"
        Me.F_DateFormat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.F_DateFormat.Properties.Items.AddRange(New Object() {"XX/XX/XX", "XX XX XX", "XXXXXX"})
        Me.F_DateFormat.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.F_DateFormat.Size = New System.Drawing.Size(100, 20)
        Me.F_DateFormat.TabIndex = 43
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(16, 229)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl10.TabIndex = 42
        Me.LabelControl10.Text = "Date Order"
        '
        'F_DateOrder
        '
        Me.F_DateOrder.EditValue = "MM DD YY"
        Me.F_DateOrder.Location = New System.Drawing.Point(116, 226)
        Me.F_DateOrder.Name = "F_DateOrder"
        Me.F_DateOrder.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.F_DateOrder.Properties.Items.AddRange(New Object() {"MM DD YY", "DD MM YY", "YY MM DD", "DD MMM YY"})
        Me.F_DateOrder.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.F_DateOrder.Size = New System.Drawing.Size(100, 20)
        Me.F_DateOrder.TabIndex = 41
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(16, 203)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl9.TabIndex = 40
        Me.LabelControl9.Text = "Number"
        '
        'F_Number
        '
        Me.F_Number.EditValue = "1.000,00"
        Me.F_Number.Location = New System.Drawing.Point(116, 200)
        Me.F_Number.Name = "F_Number"
        Me.F_Number.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.F_Number.Properties.Items.AddRange(New Object() {"1.000,00", "1000,00", "1,000.00"})
        Me.F_Number.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.F_Number.Size = New System.Drawing.Size(100, 20)
        Me.F_Number.TabIndex = 39
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(16, 177)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(22, 13)
        Me.LabelControl7.TabIndex = 38
        Me.LabelControl7.Text = "Time"
        '
        'F_Time
        '
        Me.F_Time.EditValue = "12h (11:30 PM)"
        Me.F_Time.Location = New System.Drawing.Point(116, 174)
        Me.F_Time.Name = "F_Time"
        Me.F_Time.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.F_Time.Properties.Items.AddRange(New Object() {"12h (11:30 PM)", "24h (23:30)"})
        Me.F_Time.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.F_Time.Size = New System.Drawing.Size(100, 20)
        Me.F_Time.TabIndex = 37
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(16, 140)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(25, 13)
        Me.LabelControl6.TabIndex = 36
        Me.LabelControl6.Text = "Ratio"
        '
        'DP_Ratio
        '
        Me.DP_Ratio.EditValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.DP_Ratio.Location = New System.Drawing.Point(116, 137)
        Me.DP_Ratio.Name = "DP_Ratio"
        Me.DP_Ratio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.DP_Ratio.Properties.DisplayFormat.FormatString = "n0"
        Me.DP_Ratio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DP_Ratio.Properties.EditFormat.FormatString = "n0"
        Me.DP_Ratio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DP_Ratio.Properties.Mask.EditMask = "n0"
        Me.DP_Ratio.Properties.MaxLength = 1
        Me.DP_Ratio.Properties.MaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.DP_Ratio.Properties.NullText = "2"
        Me.DP_Ratio.Size = New System.Drawing.Size(100, 20)
        Me.DP_Ratio.TabIndex = 35
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(16, 114)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(55, 13)
        Me.LabelControl5.TabIndex = 34
        Me.LabelControl5.Text = "Percentage"
        '
        'DP_Percentage
        '
        Me.DP_Percentage.EditValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.DP_Percentage.Location = New System.Drawing.Point(116, 111)
        Me.DP_Percentage.Name = "DP_Percentage"
        Me.DP_Percentage.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.DP_Percentage.Properties.DisplayFormat.FormatString = "n0"
        Me.DP_Percentage.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DP_Percentage.Properties.EditFormat.FormatString = "n0"
        Me.DP_Percentage.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DP_Percentage.Properties.Mask.EditMask = "n0"
        Me.DP_Percentage.Properties.MaxLength = 1
        Me.DP_Percentage.Properties.MaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.DP_Percentage.Properties.NullText = "2"
        Me.DP_Percentage.Size = New System.Drawing.Size(100, 20)
        Me.DP_Percentage.TabIndex = 33
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(16, 88)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl4.TabIndex = 32
        Me.LabelControl4.Text = "Share Price"
        '
        'DP_SharePrice
        '
        Me.DP_SharePrice.EditValue = New Decimal(New Integer() {3, 0, 0, 0})
        Me.DP_SharePrice.Location = New System.Drawing.Point(116, 85)
        Me.DP_SharePrice.Name = "DP_SharePrice"
        Me.DP_SharePrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.DP_SharePrice.Properties.DisplayFormat.FormatString = "n0"
        Me.DP_SharePrice.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DP_SharePrice.Properties.EditFormat.FormatString = "n0"
        Me.DP_SharePrice.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DP_SharePrice.Properties.Mask.EditMask = "n0"
        Me.DP_SharePrice.Properties.MaxLength = 1
        Me.DP_SharePrice.Properties.MaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.DP_SharePrice.Properties.NullText = "2"
        Me.DP_SharePrice.Size = New System.Drawing.Size(100, 20)
        Me.DP_SharePrice.TabIndex = 31
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(16, 62)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl3.TabIndex = 30
        Me.LabelControl3.Text = "Share Quantity"
        '
        'DP_ShareQty
        '
        Me.DP_ShareQty.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.DP_ShareQty.Location = New System.Drawing.Point(116, 59)
        Me.DP_ShareQty.Name = "DP_ShareQty"
        Me.DP_ShareQty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.DP_ShareQty.Properties.DisplayFormat.FormatString = "n0"
        Me.DP_ShareQty.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DP_ShareQty.Properties.EditFormat.FormatString = "n0"
        Me.DP_ShareQty.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DP_ShareQty.Properties.Mask.EditMask = "n0"
        Me.DP_ShareQty.Properties.MaxLength = 1
        Me.DP_ShareQty.Properties.MaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.DP_ShareQty.Properties.NullText = "2"
        Me.DP_ShareQty.Size = New System.Drawing.Size(100, 20)
        Me.DP_ShareQty.TabIndex = 29
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(16, 36)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl2.TabIndex = 28
        Me.LabelControl2.Text = "Amount"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(16, 14)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl1.TabIndex = 27
        Me.LabelControl1.Text = "Decimal Places"
        '
        'DP_Amount
        '
        Me.DP_Amount.EditValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.DP_Amount.Location = New System.Drawing.Point(116, 33)
        Me.DP_Amount.Name = "DP_Amount"
        Me.DP_Amount.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.DP_Amount.Properties.Appearance.Options.UseForeColor = True
        Me.DP_Amount.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.DP_Amount.Properties.DisplayFormat.FormatString = "n0"
        Me.DP_Amount.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DP_Amount.Properties.EditFormat.FormatString = "n0"
        Me.DP_Amount.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DP_Amount.Properties.Mask.EditMask = "n0"
        Me.DP_Amount.Properties.MaxLength = 1
        Me.DP_Amount.Properties.MaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.DP_Amount.Properties.NullText = "2"
        Me.DP_Amount.Size = New System.Drawing.Size(100, 20)
        Me.DP_Amount.TabIndex = 0
        '
        'tpXRate
        '
        Me.tpXRate.Controls.Add(Me.LabDisplayDecPrecision)
        Me.tpXRate.Controls.Add(Me.LabelControl17)
        Me.tpXRate.Controls.Add(Me.XR_DisplayDecPrecision)
        Me.tpXRate.Controls.Add(Me.LabelControl15)
        Me.tpXRate.Controls.Add(Me.XR_BaseCurSymbol)
        Me.tpXRate.Name = "tpXRate"
        Me.tpXRate.Size = New System.Drawing.Size(378, 336)
        Me.tpXRate.Text = "X-Rate"
        '
        'LabDisplayDecPrecision
        '
        Me.LabDisplayDecPrecision.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabDisplayDecPrecision.Location = New System.Drawing.Point(222, 44)
        Me.LabDisplayDecPrecision.Name = "LabDisplayDecPrecision"
        Me.LabDisplayDecPrecision.Size = New System.Drawing.Size(118, 13)
        Me.LabDisplayDecPrecision.TabIndex = 39
        Me.LabDisplayDecPrecision.Text = "-"
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(10, 44)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(118, 13)
        Me.LabelControl17.TabIndex = 38
        Me.LabelControl17.Text = "Display Decimal Precision"
        '
        'XR_DisplayDecPrecision
        '
        Me.XR_DisplayDecPrecision.EditValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.XR_DisplayDecPrecision.Location = New System.Drawing.Point(141, 41)
        Me.XR_DisplayDecPrecision.Name = "XR_DisplayDecPrecision"
        Me.XR_DisplayDecPrecision.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.XR_DisplayDecPrecision.Properties.DisplayFormat.FormatString = "n0"
        Me.XR_DisplayDecPrecision.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.XR_DisplayDecPrecision.Properties.EditFormat.FormatString = "n0"
        Me.XR_DisplayDecPrecision.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.XR_DisplayDecPrecision.Properties.Mask.EditMask = "n0"
        Me.XR_DisplayDecPrecision.Properties.MaxLength = 1
        Me.XR_DisplayDecPrecision.Properties.MaxValue = New Decimal(New Integer() {4, 0, 0, 0})
        Me.XR_DisplayDecPrecision.Properties.NullText = "2"
        Me.XR_DisplayDecPrecision.Size = New System.Drawing.Size(63, 20)
        Me.XR_DisplayDecPrecision.TabIndex = 37
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(10, 18)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl15.TabIndex = 29
        Me.LabelControl15.Text = "Base Currency"
        '
        'XR_BaseCurSymbol
        '
        Me.XR_BaseCurSymbol.Location = New System.Drawing.Point(141, 15)
        Me.XR_BaseCurSymbol.Name = "XR_BaseCurSymbol"
        Me.XR_BaseCurSymbol.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.XR_BaseCurSymbol.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.XR_BaseCurSymbol.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.XR_BaseCurSymbol.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.XR_BaseCurSymbol.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.XR_BaseCurSymbol.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.XR_BaseCurSymbol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.XR_BaseCurSymbol.Properties.NullText = ""
        Me.XR_BaseCurSymbol.Size = New System.Drawing.Size(63, 20)
        Me.XR_BaseCurSymbol.TabIndex = 28
        '
        'tpSecurity
        '
        Me.tpSecurity.Controls.Add(Me.LabelControl14)
        Me.tpSecurity.Controls.Add(Me.NoCopy)
        Me.tpSecurity.Controls.Add(Me.LabelControl20)
        Me.tpSecurity.Controls.Add(Me.LabelControl19)
        Me.tpSecurity.Controls.Add(Me.Sec_SavePeriodbyMin)
        Me.tpSecurity.Controls.Add(Me.Sec_FilePassword)
        Me.tpSecurity.Controls.Add(Me.LabelControl18)
        Me.tpSecurity.Name = "tpSecurity"
        Me.tpSecurity.Size = New System.Drawing.Size(378, 336)
        Me.tpSecurity.Text = "Security"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(10, 44)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(88, 13)
        Me.LabelControl14.TabIndex = 34
        Me.LabelControl14.Text = "Don't make a copy"
        '
        'NoCopy
        '
        Me.NoCopy.Location = New System.Drawing.Point(106, 41)
        Me.NoCopy.Name = "NoCopy"
        Me.NoCopy.Properties.Caption = ""
        Me.NoCopy.Size = New System.Drawing.Size(23, 19)
        Me.NoCopy.TabIndex = 30
        Me.NoCopy.ToolTip = "Don't make a copy"
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(156, 69)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(16, 13)
        Me.LabelControl20.TabIndex = 32
        Me.LabelControl20.Text = "Min"
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(10, 69)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(91, 13)
        Me.LabelControl19.TabIndex = 31
        Me.LabelControl19.Text = "Make a copy every"
        '
        'Sec_SavePeriodbyMin
        '
        Me.Sec_SavePeriodbyMin.EditValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.Sec_SavePeriodbyMin.Location = New System.Drawing.Point(108, 66)
        Me.Sec_SavePeriodbyMin.Name = "Sec_SavePeriodbyMin"
        Me.Sec_SavePeriodbyMin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.Sec_SavePeriodbyMin.Properties.DisplayFormat.FormatString = "n0"
        Me.Sec_SavePeriodbyMin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Sec_SavePeriodbyMin.Properties.EditFormat.FormatString = "n0"
        Me.Sec_SavePeriodbyMin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Sec_SavePeriodbyMin.Properties.Mask.EditMask = "n0"
        Me.Sec_SavePeriodbyMin.Properties.MaxLength = 1
        Me.Sec_SavePeriodbyMin.Properties.MaxValue = New Decimal(New Integer() {15, 0, 0, 0})
        Me.Sec_SavePeriodbyMin.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Sec_SavePeriodbyMin.Properties.NullText = "2"
        Me.Sec_SavePeriodbyMin.Size = New System.Drawing.Size(42, 20)
        Me.Sec_SavePeriodbyMin.TabIndex = 31
        '
        'Sec_FilePassword
        '
        Me.Sec_FilePassword.EnterMoveNextControl = True
        Me.Sec_FilePassword.Location = New System.Drawing.Point(108, 15)
        Me.Sec_FilePassword.Name = "Sec_FilePassword"
        Me.Sec_FilePassword.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.Sec_FilePassword.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.Sec_FilePassword.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.Sec_FilePassword.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.Sec_FilePassword.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Sec_FilePassword.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Sec_FilePassword.Properties.MaxLength = 50
        Me.Sec_FilePassword.Properties.NullText = "****"
        Me.Sec_FilePassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Sec_FilePassword.Size = New System.Drawing.Size(91, 20)
        Me.Sec_FilePassword.TabIndex = 29
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(10, 18)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl18.TabIndex = 28
        Me.LabelControl18.Text = "File Password"
        '
        'tpAU
        '
        Me.tpAU.Controls.Add(Me.LabelControl26)
        Me.tpAU.Controls.Add(Me.AU_TimeU)
        Me.tpAU.Controls.Add(Me.LabelControl27)
        Me.tpAU.Controls.Add(Me.AU_DisOW)
        Me.tpAU.Controls.Add(Me.gcMH)
        Me.tpAU.Controls.Add(Me.rgAU_Type)
        Me.tpAU.Name = "tpAU"
        Me.tpAU.PageVisible = False
        Me.tpAU.Size = New System.Drawing.Size(378, 336)
        Me.tpAU.Text = "Quote Updates"
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(251, 272)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl26.TabIndex = 9
        Me.LabelControl26.Text = "minutes"
        Me.LabelControl26.Visible = False
        '
        'AU_TimeU
        '
        Me.AU_TimeU.EditValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.AU_TimeU.Location = New System.Drawing.Point(196, 269)
        Me.AU_TimeU.Name = "AU_TimeU"
        Me.AU_TimeU.Properties.Appearance.Options.UseTextOptions = True
        Me.AU_TimeU.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.AU_TimeU.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.AU_TimeU.Properties.DisplayFormat.FormatString = "n0"
        Me.AU_TimeU.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AU_TimeU.Properties.EditFormat.FormatString = "n0"
        Me.AU_TimeU.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.AU_TimeU.Properties.Mask.EditMask = "n0"
        Me.AU_TimeU.Properties.MaxLength = 2
        Me.AU_TimeU.Properties.MaxValue = New Decimal(New Integer() {60, 0, 0, 0})
        Me.AU_TimeU.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.AU_TimeU.Size = New System.Drawing.Size(51, 20)
        Me.AU_TimeU.TabIndex = 8
        Me.AU_TimeU.Visible = False
        '
        'LabelControl27
        '
        Me.LabelControl27.Location = New System.Drawing.Point(16, 272)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(160, 13)
        Me.LabelControl27.TabIndex = 7
        Me.LabelControl27.Text = "Update unknown securities every"
        Me.LabelControl27.Visible = False
        '
        'AU_DisOW
        '
        Me.AU_DisOW.EditValue = True
        Me.AU_DisOW.Location = New System.Drawing.Point(14, 299)
        Me.AU_DisOW.Name = "AU_DisOW"
        Me.AU_DisOW.Properties.Caption = "Disable on weekends"
        Me.AU_DisOW.Size = New System.Drawing.Size(131, 19)
        Me.AU_DisOW.TabIndex = 6
        Me.AU_DisOW.Visible = False
        '
        'gcMH
        '
        Me.gcMH.Controls.Add(Me.LabelControl23)
        Me.gcMH.Controls.Add(Me.LabelControl22)
        Me.gcMH.Controls.Add(Me.LabelControl21)
        Me.gcMH.Controls.Add(Me.AU_Close)
        Me.gcMH.Controls.Add(Me.AU_Open)
        Me.gcMH.Location = New System.Drawing.Point(16, 195)
        Me.gcMH.Name = "gcMH"
        Me.gcMH.ShowCaption = False
        Me.gcMH.Size = New System.Drawing.Size(281, 71)
        Me.gcMH.TabIndex = 1
        Me.gcMH.Text = "GroupControl1"
        Me.gcMH.Visible = False
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(20, 38)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(252, 13)
        Me.LabelControl23.TabIndex = 5
        Me.LabelControl23.Text = "(Specify market hours as HH:MM 24-hour local time.)"
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(146, 15)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl22.TabIndex = 3
        Me.LabelControl22.Text = "Close"
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(36, 15)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl21.TabIndex = 2
        Me.LabelControl21.Text = "Open"
        '
        'AU_Close
        '
        Me.AU_Close.EditValue = New Date(2011, 7, 30, 0, 0, 0, 0)
        Me.AU_Close.Location = New System.Drawing.Point(180, 12)
        Me.AU_Close.Name = "AU_Close"
        Me.AU_Close.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.AU_Close.Properties.Mask.EditMask = "HH:mm"
        Me.AU_Close.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.AU_Close.Size = New System.Drawing.Size(65, 20)
        Me.AU_Close.TabIndex = 1
        '
        'AU_Open
        '
        Me.AU_Open.EditValue = New Date(2011, 7, 30, 0, 0, 0, 0)
        Me.AU_Open.Location = New System.Drawing.Point(68, 12)
        Me.AU_Open.Name = "AU_Open"
        Me.AU_Open.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.AU_Open.Properties.Mask.EditMask = "HH:mm"
        Me.AU_Open.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.AU_Open.Size = New System.Drawing.Size(65, 20)
        Me.AU_Open.TabIndex = 0
        '
        'rgAU_Type
        '
        Me.rgAU_Type.EditValue = 2
        Me.rgAU_Type.Location = New System.Drawing.Point(16, 93)
        Me.rgAU_Type.Name = "rgAU_Type"
        Me.rgAU_Type.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rgAU_Type.Properties.Appearance.Options.UseBackColor = True
        Me.rgAU_Type.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rgAU_Type.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Disable automatic updates"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Enable automatic updates at all times"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Enable automatic updates during market hours")})
        Me.rgAU_Type.Size = New System.Drawing.Size(266, 96)
        Me.rgAU_Type.TabIndex = 0
        Me.rgAU_Type.Visible = False
        '
        'btnHelp
        '
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp.Location = New System.Drawing.Point(311, 380)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(75, 22)
        Me.btnHelp.TabIndex = 8
        Me.btnHelp.Text = "Help"
        '
        'btnApply
        '
        Me.btnApply.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApply.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnApply.Enabled = False
        Me.btnApply.Location = New System.Drawing.Point(230, 380)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 22)
        Me.btnApply.TabIndex = 7
        Me.btnApply.Text = "Apply"
        '
        'btnCancel
        '
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(149, 380)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 22)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.Location = New System.Drawing.Point(68, 380)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 22)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        '
        'fPreferences
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(396, 410)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.xtc)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fPreferences"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Preferences"
        CType(Me.xtc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtc.ResumeLayout(False)
        Me.tpGeneral.ResumeLayout(False)
        Me.tpGeneral.PerformLayout()
        CType(Me.FileLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AU_Time.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpFormat.ResumeLayout(False)
        Me.tpFormat.PerformLayout()
        CType(Me.F_YearFormat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.F_DateSeparator.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.F_DateFormat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.F_DateOrder.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.F_Number.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.F_Time.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DP_Ratio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DP_Percentage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DP_SharePrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DP_ShareQty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DP_Amount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpXRate.ResumeLayout(False)
        Me.tpXRate.PerformLayout()
        CType(Me.XR_DisplayDecPrecision.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XR_BaseCurSymbol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpSecurity.ResumeLayout(False)
        Me.tpSecurity.PerformLayout()
        CType(Me.NoCopy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sec_SavePeriodbyMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sec_FilePassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpAU.ResumeLayout(False)
        Me.tpAU.PerformLayout()
        CType(Me.AU_TimeU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AU_DisOW.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcMH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcMH.ResumeLayout(False)
        Me.gcMH.PerformLayout()
        CType(Me.AU_Close.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AU_Open.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgAU_Type.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents xtc As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tpGeneral As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tpFormat As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnHelp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tpXRate As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tpSecurity As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnLocation As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FileLocation As SwTextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DP_Amount As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DP_Ratio As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DP_Percentage As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DP_SharePrice As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DP_ShareQty As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents F_Time As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents F_YearFormat As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents F_DateSeparator As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents F_DateFormat As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents F_DateOrder As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents F_Number As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XR_BaseCurSymbol As SwLookUpEditControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XR_DisplayDecPrecision As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents Sec_FilePassword As SwTextEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Sec_SavePeriodbyMin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NoCopy As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabYearFormat As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabDateSeparator As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabDateFormat As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabDateOrder As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabNumber As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabTime As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabRatio As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabPercentage As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabSharePrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabShareQty As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabDisplayDecPrecision As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tpAU As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents rgAU_Type As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents gcMH As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AU_Close As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents AU_Open As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents AU_DisOW As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AU_Time As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AU_TimeU As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
End Class
