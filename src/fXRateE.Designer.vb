<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fXRateE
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
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.lnkSourceID = New QUAMENO.SwLookUpEditControl
        Me.tLastUpdate = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.tPriceFactor = New DevExpress.XtraEditors.SpinEdit
        Me.tXRUSD = New DevExpress.XtraEditors.SpinEdit
        Me.LabPrice = New DevExpress.XtraEditors.LabelControl
        Me.tDescription = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.tCountry = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.tXR = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.tpMSTK = New DevExpress.XtraTab.XtraTabPage
        Me.rgForVal = New QUAMENO.SwLookUpEditControl
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl
        Me.MS_PriceFactor = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl
        Me.grdMS = New DevExpress.XtraGrid.GridControl
        Me.gvMS = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.cInverse = New DevExpress.XtraEditors.CheckEdit
        Me.MS_Periodicity = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl
        Me.MS_Close = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl
        Me.MS_Low = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl
        Me.MS_High = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.MS_Open = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.MS_Date = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.btnLocation = New DevExpress.XtraEditors.SimpleButton
        Me.Location = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.SymbolM = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.tpYahoo = New DevExpress.XtraTab.XtraTabPage
        Me.Y_PriceFactor = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl
        Me.Y_Close = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.Y_Low = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.Y_High = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.Y_Open = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl
        Me.Y_Date = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.Y_Inverse = New DevExpress.XtraEditors.CheckEdit
        Me.SymbolY = New QUAMENO.SwTextEdit(Me.components)
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.btnHelp = New DevExpress.XtraEditors.SimpleButton
        Me.btnApply = New DevExpress.XtraEditors.SimpleButton
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton
        CType(Me.xtc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtc.SuspendLayout()
        Me.tpGeneral.SuspendLayout()
        CType(Me.lnkSourceID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tLastUpdate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tPriceFactor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tXRUSD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tCountry.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tXR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpMSTK.SuspendLayout()
        CType(Me.rgForVal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MS_PriceFactor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cInverse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MS_Periodicity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MS_Close.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MS_Low.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MS_High.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MS_Open.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MS_Date.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Location.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SymbolM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpYahoo.SuspendLayout()
        CType(Me.Y_PriceFactor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Y_Close.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Y_Low.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Y_High.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Y_Open.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Y_Date.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Y_Inverse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SymbolY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'xtc
        '
        Me.xtc.Location = New System.Drawing.Point(6, 9)
        Me.xtc.Name = "xtc"
        Me.xtc.SelectedTabPage = Me.tpGeneral
        Me.xtc.Size = New System.Drawing.Size(385, 385)
        Me.xtc.TabIndex = 0
        Me.xtc.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tpGeneral, Me.tpMSTK, Me.tpYahoo})
        '
        'tpGeneral
        '
        Me.tpGeneral.Controls.Add(Me.LabelControl7)
        Me.tpGeneral.Controls.Add(Me.lnkSourceID)
        Me.tpGeneral.Controls.Add(Me.tLastUpdate)
        Me.tpGeneral.Controls.Add(Me.LabelControl12)
        Me.tpGeneral.Controls.Add(Me.tPriceFactor)
        Me.tpGeneral.Controls.Add(Me.tXRUSD)
        Me.tpGeneral.Controls.Add(Me.LabPrice)
        Me.tpGeneral.Controls.Add(Me.tDescription)
        Me.tpGeneral.Controls.Add(Me.LabelControl2)
        Me.tpGeneral.Controls.Add(Me.tCountry)
        Me.tpGeneral.Controls.Add(Me.LabelControl1)
        Me.tpGeneral.Controls.Add(Me.tXR)
        Me.tpGeneral.Controls.Add(Me.LabelControl4)
        Me.tpGeneral.Name = "tpGeneral"
        Me.tpGeneral.Size = New System.Drawing.Size(378, 356)
        Me.tpGeneral.Text = "General"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(13, 121)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl7.TabIndex = 28
        Me.LabelControl7.Text = "Source"
        '
        'lnkSourceID
        '
        Me.lnkSourceID.Location = New System.Drawing.Point(96, 118)
        Me.lnkSourceID.Name = "lnkSourceID"
        Me.lnkSourceID.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.lnkSourceID.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.lnkSourceID.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.lnkSourceID.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.lnkSourceID.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lnkSourceID.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.lnkSourceID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lnkSourceID.Properties.NullText = ""
        Me.lnkSourceID.Size = New System.Drawing.Size(94, 20)
        Me.lnkSourceID.TabIndex = 5
        '
        'tLastUpdate
        '
        Me.tLastUpdate.EnterMoveNextControl = True
        Me.tLastUpdate.Location = New System.Drawing.Point(96, 144)
        Me.tLastUpdate.Name = "tLastUpdate"
        Me.tLastUpdate.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.tLastUpdate.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.tLastUpdate.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.tLastUpdate.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.tLastUpdate.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tLastUpdate.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.tLastUpdate.Properties.MaxLength = 20
        Me.tLastUpdate.Properties.ReadOnly = True
        Me.tLastUpdate.Size = New System.Drawing.Size(133, 20)
        Me.tLastUpdate.TabIndex = 25
        Me.tLastUpdate.TabStop = False
        Me.tLastUpdate.Visible = False
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(13, 147)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl12.TabIndex = 26
        Me.LabelControl12.Text = "Last Update"
        Me.LabelControl12.Visible = False
        '
        'tPriceFactor
        '
        Me.tPriceFactor.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.tPriceFactor.EnterMoveNextControl = True
        Me.tPriceFactor.Location = New System.Drawing.Point(222, 258)
        Me.tPriceFactor.Name = "tPriceFactor"
        Me.tPriceFactor.Properties.EditFormat.FormatString = "n2"
        Me.tPriceFactor.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.tPriceFactor.Size = New System.Drawing.Size(68, 20)
        Me.tPriceFactor.TabIndex = 4
        Me.tPriceFactor.TabStop = False
        Me.tPriceFactor.Visible = False
        '
        'tXRUSD
        '
        Me.tXRUSD.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.tXRUSD.EnterMoveNextControl = True
        Me.tXRUSD.Location = New System.Drawing.Point(96, 92)
        Me.tXRUSD.Name = "tXRUSD"
        Me.tXRUSD.Properties.DisplayFormat.FormatString = "n2"
        Me.tXRUSD.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.tXRUSD.Size = New System.Drawing.Size(68, 20)
        Me.tXRUSD.TabIndex = 3
        '
        'LabPrice
        '
        Me.LabPrice.Location = New System.Drawing.Point(13, 95)
        Me.LabPrice.Name = "LabPrice"
        Me.LabPrice.Size = New System.Drawing.Size(63, 13)
        Me.LabPrice.TabIndex = 20
        Me.LabPrice.Text = "X-Rate / USD"
        '
        'tDescription
        '
        Me.tDescription.EnterMoveNextControl = True
        Me.tDescription.Location = New System.Drawing.Point(96, 66)
        Me.tDescription.Name = "tDescription"
        Me.tDescription.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.tDescription.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.tDescription.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.tDescription.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.tDescription.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tDescription.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.tDescription.Properties.MaxLength = 50
        Me.tDescription.Size = New System.Drawing.Size(201, 20)
        Me.tDescription.TabIndex = 2
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(13, 69)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl2.TabIndex = 13
        Me.LabelControl2.Text = "Description"
        '
        'tCountry
        '
        Me.tCountry.EnterMoveNextControl = True
        Me.tCountry.Location = New System.Drawing.Point(96, 40)
        Me.tCountry.Name = "tCountry"
        Me.tCountry.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.tCountry.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.tCountry.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.tCountry.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.tCountry.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tCountry.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.tCountry.Properties.MaxLength = 50
        Me.tCountry.Size = New System.Drawing.Size(201, 20)
        Me.tCountry.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(13, 43)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl1.TabIndex = 11
        Me.LabelControl1.Text = "Country"
        '
        'tXR
        '
        Me.tXR.EnterMoveNextControl = True
        Me.tXR.Location = New System.Drawing.Point(96, 14)
        Me.tXR.Name = "tXR"
        Me.tXR.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.tXR.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.tXR.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.tXR.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.tXR.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tXR.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.tXR.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tXR.Properties.MaxLength = 3
        Me.tXR.Size = New System.Drawing.Size(39, 20)
        Me.tXR.TabIndex = 0
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(13, 17)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl4.TabIndex = 9
        Me.LabelControl4.Text = "X-Rate"
        '
        'tpMSTK
        '
        Me.tpMSTK.Controls.Add(Me.rgForVal)
        Me.tpMSTK.Controls.Add(Me.LabelControl25)
        Me.tpMSTK.Controls.Add(Me.MS_PriceFactor)
        Me.tpMSTK.Controls.Add(Me.LabelControl22)
        Me.tpMSTK.Controls.Add(Me.grdMS)
        Me.tpMSTK.Controls.Add(Me.LabelControl5)
        Me.tpMSTK.Controls.Add(Me.cInverse)
        Me.tpMSTK.Controls.Add(Me.MS_Periodicity)
        Me.tpMSTK.Controls.Add(Me.LabelControl24)
        Me.tpMSTK.Controls.Add(Me.MS_Close)
        Me.tpMSTK.Controls.Add(Me.LabelControl19)
        Me.tpMSTK.Controls.Add(Me.MS_Low)
        Me.tpMSTK.Controls.Add(Me.LabelControl18)
        Me.tpMSTK.Controls.Add(Me.MS_High)
        Me.tpMSTK.Controls.Add(Me.LabelControl17)
        Me.tpMSTK.Controls.Add(Me.MS_Open)
        Me.tpMSTK.Controls.Add(Me.LabelControl16)
        Me.tpMSTK.Controls.Add(Me.MS_Date)
        Me.tpMSTK.Controls.Add(Me.LabelControl9)
        Me.tpMSTK.Controls.Add(Me.btnLocation)
        Me.tpMSTK.Controls.Add(Me.Location)
        Me.tpMSTK.Controls.Add(Me.LabelControl8)
        Me.tpMSTK.Controls.Add(Me.SymbolM)
        Me.tpMSTK.Controls.Add(Me.LabelControl6)
        Me.tpMSTK.Name = "tpMSTK"
        Me.tpMSTK.Size = New System.Drawing.Size(378, 356)
        Me.tpMSTK.Text = "MetaStock"
        '
        'rgForVal
        '
        Me.rgForVal.Location = New System.Drawing.Point(294, 116)
        Me.rgForVal.Name = "rgForVal"
        Me.rgForVal.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.rgForVal.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.rgForVal.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.rgForVal.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.rgForVal.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.rgForVal.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.rgForVal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.rgForVal.Properties.NullText = ""
        Me.rgForVal.Size = New System.Drawing.Size(68, 20)
        Me.rgForVal.TabIndex = 73
        '
        'LabelControl25
        '
        Me.LabelControl25.Location = New System.Drawing.Point(241, 119)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl25.TabIndex = 72
        Me.LabelControl25.Text = "Selected"
        '
        'MS_PriceFactor
        '
        Me.MS_PriceFactor.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.MS_PriceFactor.EnterMoveNextControl = True
        Me.MS_PriceFactor.Location = New System.Drawing.Point(93, 64)
        Me.MS_PriceFactor.Name = "MS_PriceFactor"
        Me.MS_PriceFactor.Properties.DisplayFormat.FormatString = "n2"
        Me.MS_PriceFactor.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.MS_PriceFactor.Properties.EditFormat.FormatString = "n2"
        Me.MS_PriceFactor.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.MS_PriceFactor.Size = New System.Drawing.Size(68, 20)
        Me.MS_PriceFactor.TabIndex = 70
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(10, 67)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl22.TabIndex = 71
        Me.LabelControl22.Text = "Price Factor"
        '
        'grdMS
        '
        Me.grdMS.Location = New System.Drawing.Point(10, 220)
        Me.grdMS.MainView = Me.gvMS
        Me.grdMS.Name = "grdMS"
        Me.grdMS.Size = New System.Drawing.Size(352, 133)
        Me.grdMS.TabIndex = 69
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
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(241, 16)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl5.TabIndex = 68
        Me.LabelControl5.Text = "Inverse"
        '
        'cInverse
        '
        Me.cInverse.Location = New System.Drawing.Point(292, 14)
        Me.cInverse.Name = "cInverse"
        Me.cInverse.Properties.Caption = ""
        Me.cInverse.Size = New System.Drawing.Size(24, 19)
        Me.cInverse.TabIndex = 67
        '
        'MS_Periodicity
        '
        Me.MS_Periodicity.EnterMoveNextControl = True
        Me.MS_Periodicity.Location = New System.Drawing.Point(294, 169)
        Me.MS_Periodicity.Name = "MS_Periodicity"
        Me.MS_Periodicity.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.MS_Periodicity.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.MS_Periodicity.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.MS_Periodicity.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.MS_Periodicity.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MS_Periodicity.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.MS_Periodicity.Properties.MaxLength = 10
        Me.MS_Periodicity.Properties.ReadOnly = True
        Me.MS_Periodicity.Size = New System.Drawing.Size(68, 20)
        Me.MS_Periodicity.TabIndex = 64
        Me.MS_Periodicity.TabStop = False
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(241, 172)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(49, 13)
        Me.LabelControl24.TabIndex = 63
        Me.LabelControl24.Text = "Periodicity"
        '
        'MS_Close
        '
        Me.MS_Close.EnterMoveNextControl = True
        Me.MS_Close.Location = New System.Drawing.Point(93, 194)
        Me.MS_Close.Name = "MS_Close"
        Me.MS_Close.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.MS_Close.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.MS_Close.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.MS_Close.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.MS_Close.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MS_Close.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.MS_Close.Properties.MaxLength = 10
        Me.MS_Close.Properties.ReadOnly = True
        Me.MS_Close.Size = New System.Drawing.Size(68, 20)
        Me.MS_Close.TabIndex = 62
        Me.MS_Close.TabStop = False
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(10, 197)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl19.TabIndex = 61
        Me.LabelControl19.Text = "Close"
        '
        'MS_Low
        '
        Me.MS_Low.EnterMoveNextControl = True
        Me.MS_Low.Location = New System.Drawing.Point(93, 168)
        Me.MS_Low.Name = "MS_Low"
        Me.MS_Low.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.MS_Low.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.MS_Low.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.MS_Low.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.MS_Low.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MS_Low.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.MS_Low.Properties.MaxLength = 10
        Me.MS_Low.Properties.ReadOnly = True
        Me.MS_Low.Size = New System.Drawing.Size(68, 20)
        Me.MS_Low.TabIndex = 60
        Me.MS_Low.TabStop = False
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(10, 171)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(19, 13)
        Me.LabelControl18.TabIndex = 59
        Me.LabelControl18.Text = "Low"
        '
        'MS_High
        '
        Me.MS_High.EnterMoveNextControl = True
        Me.MS_High.Location = New System.Drawing.Point(93, 142)
        Me.MS_High.Name = "MS_High"
        Me.MS_High.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.MS_High.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.MS_High.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.MS_High.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.MS_High.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MS_High.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.MS_High.Properties.MaxLength = 10
        Me.MS_High.Properties.ReadOnly = True
        Me.MS_High.Size = New System.Drawing.Size(68, 20)
        Me.MS_High.TabIndex = 58
        Me.MS_High.TabStop = False
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(10, 145)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(21, 13)
        Me.LabelControl17.TabIndex = 57
        Me.LabelControl17.Text = "High"
        '
        'MS_Open
        '
        Me.MS_Open.EnterMoveNextControl = True
        Me.MS_Open.Location = New System.Drawing.Point(93, 116)
        Me.MS_Open.Name = "MS_Open"
        Me.MS_Open.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.MS_Open.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.MS_Open.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.MS_Open.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.MS_Open.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MS_Open.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.MS_Open.Properties.MaxLength = 10
        Me.MS_Open.Properties.ReadOnly = True
        Me.MS_Open.Size = New System.Drawing.Size(68, 20)
        Me.MS_Open.TabIndex = 56
        Me.MS_Open.TabStop = False
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(10, 119)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl16.TabIndex = 55
        Me.LabelControl16.Text = "Open"
        '
        'MS_Date
        '
        Me.MS_Date.EnterMoveNextControl = True
        Me.MS_Date.Location = New System.Drawing.Point(93, 90)
        Me.MS_Date.Name = "MS_Date"
        Me.MS_Date.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.MS_Date.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.MS_Date.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.MS_Date.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.MS_Date.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MS_Date.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.MS_Date.Properties.MaxLength = 10
        Me.MS_Date.Properties.ReadOnly = True
        Me.MS_Date.Size = New System.Drawing.Size(68, 20)
        Me.MS_Date.TabIndex = 54
        Me.MS_Date.TabStop = False
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(10, 93)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl9.TabIndex = 53
        Me.LabelControl9.Text = "Date"
        '
        'btnLocation
        '
        Me.btnLocation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLocation.Image = My.Resources.Resources._1280757285_folder_select
        Me.btnLocation.Location = New System.Drawing.Point(340, 37)
        Me.btnLocation.Name = "btnLocation"
        Me.btnLocation.Size = New System.Drawing.Size(26, 22)
        Me.btnLocation.TabIndex = 50
        Me.btnLocation.TabStop = False
        '
        'Location
        '
        Me.Location.EnterMoveNextControl = True
        Me.Location.Location = New System.Drawing.Point(93, 39)
        Me.Location.Name = "Location"
        Me.Location.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.Location.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.Location.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.Location.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.Location.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Location.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Location.Properties.MaxLength = 50
        Me.Location.Properties.ReadOnly = True
        Me.Location.Size = New System.Drawing.Size(241, 20)
        Me.Location.TabIndex = 49
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(10, 42)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl8.TabIndex = 48
        Me.LabelControl8.Text = "Location"
        '
        'SymbolM
        '
        Me.SymbolM.EnterMoveNextControl = True
        Me.SymbolM.Location = New System.Drawing.Point(93, 13)
        Me.SymbolM.Name = "SymbolM"
        Me.SymbolM.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SymbolM.Properties.Appearance.Options.UseForeColor = True
        Me.SymbolM.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.SymbolM.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.SymbolM.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.SymbolM.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.SymbolM.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.SymbolM.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.SymbolM.Properties.MaxLength = 50
        Me.SymbolM.Size = New System.Drawing.Size(68, 20)
        Me.SymbolM.TabIndex = 47
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(10, 16)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl6.TabIndex = 46
        Me.LabelControl6.Text = "Metastk.Symbol"
        '
        'tpYahoo
        '
        Me.tpYahoo.Controls.Add(Me.Y_PriceFactor)
        Me.tpYahoo.Controls.Add(Me.LabelControl23)
        Me.tpYahoo.Controls.Add(Me.Y_Close)
        Me.tpYahoo.Controls.Add(Me.LabelControl13)
        Me.tpYahoo.Controls.Add(Me.Y_Low)
        Me.tpYahoo.Controls.Add(Me.LabelControl14)
        Me.tpYahoo.Controls.Add(Me.Y_High)
        Me.tpYahoo.Controls.Add(Me.LabelControl15)
        Me.tpYahoo.Controls.Add(Me.Y_Open)
        Me.tpYahoo.Controls.Add(Me.LabelControl20)
        Me.tpYahoo.Controls.Add(Me.Y_Date)
        Me.tpYahoo.Controls.Add(Me.LabelControl21)
        Me.tpYahoo.Controls.Add(Me.LabelControl11)
        Me.tpYahoo.Controls.Add(Me.Y_Inverse)
        Me.tpYahoo.Controls.Add(Me.SymbolY)
        Me.tpYahoo.Controls.Add(Me.LabelControl10)
        Me.tpYahoo.Name = "tpYahoo"
        Me.tpYahoo.Size = New System.Drawing.Size(378, 356)
        Me.tpYahoo.Text = "Yahoo!Fin"
        '
        'Y_PriceFactor
        '
        Me.Y_PriceFactor.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Y_PriceFactor.EnterMoveNextControl = True
        Me.Y_PriceFactor.Location = New System.Drawing.Point(93, 65)
        Me.Y_PriceFactor.Name = "Y_PriceFactor"
        Me.Y_PriceFactor.Properties.DisplayFormat.FormatString = "n2"
        Me.Y_PriceFactor.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Y_PriceFactor.Properties.EditFormat.FormatString = "n2"
        Me.Y_PriceFactor.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Y_PriceFactor.Size = New System.Drawing.Size(68, 20)
        Me.Y_PriceFactor.TabIndex = 81
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(10, 68)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl23.TabIndex = 82
        Me.LabelControl23.Text = "Price Factor"
        '
        'Y_Close
        '
        Me.Y_Close.EnterMoveNextControl = True
        Me.Y_Close.Location = New System.Drawing.Point(93, 117)
        Me.Y_Close.Name = "Y_Close"
        Me.Y_Close.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.Y_Close.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.Y_Close.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.Y_Close.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.Y_Close.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Y_Close.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Y_Close.Properties.MaxLength = 10
        Me.Y_Close.Properties.ReadOnly = True
        Me.Y_Close.Size = New System.Drawing.Size(68, 20)
        Me.Y_Close.TabIndex = 80
        Me.Y_Close.TabStop = False
        Me.Y_Close.Visible = False
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(10, 120)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl13.TabIndex = 79
        Me.LabelControl13.Text = "Price"
        Me.LabelControl13.Visible = False
        '
        'Y_Low
        '
        Me.Y_Low.EnterMoveNextControl = True
        Me.Y_Low.Location = New System.Drawing.Point(303, 65)
        Me.Y_Low.Name = "Y_Low"
        Me.Y_Low.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.Y_Low.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.Y_Low.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.Y_Low.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.Y_Low.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Y_Low.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Y_Low.Properties.MaxLength = 10
        Me.Y_Low.Properties.ReadOnly = True
        Me.Y_Low.Size = New System.Drawing.Size(68, 20)
        Me.Y_Low.TabIndex = 78
        Me.Y_Low.TabStop = False
        Me.Y_Low.Visible = False
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(220, 68)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(19, 13)
        Me.LabelControl14.TabIndex = 77
        Me.LabelControl14.Text = "Low"
        Me.LabelControl14.Visible = False
        '
        'Y_High
        '
        Me.Y_High.EnterMoveNextControl = True
        Me.Y_High.Location = New System.Drawing.Point(303, 39)
        Me.Y_High.Name = "Y_High"
        Me.Y_High.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.Y_High.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.Y_High.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.Y_High.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.Y_High.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Y_High.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Y_High.Properties.MaxLength = 10
        Me.Y_High.Properties.ReadOnly = True
        Me.Y_High.Size = New System.Drawing.Size(68, 20)
        Me.Y_High.TabIndex = 76
        Me.Y_High.TabStop = False
        Me.Y_High.Visible = False
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(220, 42)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(21, 13)
        Me.LabelControl15.TabIndex = 75
        Me.LabelControl15.Text = "High"
        Me.LabelControl15.Visible = False
        '
        'Y_Open
        '
        Me.Y_Open.EnterMoveNextControl = True
        Me.Y_Open.Location = New System.Drawing.Point(303, 13)
        Me.Y_Open.Name = "Y_Open"
        Me.Y_Open.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.Y_Open.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.Y_Open.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.Y_Open.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.Y_Open.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Y_Open.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Y_Open.Properties.MaxLength = 10
        Me.Y_Open.Properties.ReadOnly = True
        Me.Y_Open.Size = New System.Drawing.Size(68, 20)
        Me.Y_Open.TabIndex = 74
        Me.Y_Open.TabStop = False
        Me.Y_Open.Visible = False
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(220, 16)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl20.TabIndex = 73
        Me.LabelControl20.Text = "Open"
        Me.LabelControl20.Visible = False
        '
        'Y_Date
        '
        Me.Y_Date.EnterMoveNextControl = True
        Me.Y_Date.Location = New System.Drawing.Point(93, 91)
        Me.Y_Date.Name = "Y_Date"
        Me.Y_Date.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.Y_Date.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.Y_Date.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.Y_Date.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.Y_Date.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Y_Date.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.Y_Date.Properties.MaxLength = 10
        Me.Y_Date.Properties.ReadOnly = True
        Me.Y_Date.Size = New System.Drawing.Size(68, 20)
        Me.Y_Date.TabIndex = 72
        Me.Y_Date.TabStop = False
        '
        'LabelControl21
        '
        Me.LabelControl21.Location = New System.Drawing.Point(10, 94)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl21.TabIndex = 71
        Me.LabelControl21.Text = "Date"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(10, 41)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl11.TabIndex = 70
        Me.LabelControl11.Text = "Inverse"
        '
        'Y_Inverse
        '
        Me.Y_Inverse.Location = New System.Drawing.Point(91, 39)
        Me.Y_Inverse.Name = "Y_Inverse"
        Me.Y_Inverse.Properties.Caption = ""
        Me.Y_Inverse.Size = New System.Drawing.Size(75, 19)
        Me.Y_Inverse.TabIndex = 69
        '
        'SymbolY
        '
        Me.SymbolY.EnterMoveNextControl = True
        Me.SymbolY.Location = New System.Drawing.Point(93, 13)
        Me.SymbolY.Name = "SymbolY"
        Me.SymbolY.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SymbolY.Properties.Appearance.Options.UseForeColor = True
        Me.SymbolY.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.SymbolY.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.SymbolY.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.SymbolY.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.SymbolY.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.SymbolY.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.SymbolY.Properties.MaxLength = 50
        Me.SymbolY.Size = New System.Drawing.Size(68, 20)
        Me.SymbolY.TabIndex = 49
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(10, 16)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl10.TabIndex = 48
        Me.LabelControl10.Text = "Yahoo Symbol"
        '
        'btnHelp
        '
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp.Location = New System.Drawing.Point(311, 400)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(75, 22)
        Me.btnHelp.TabIndex = 8
        Me.btnHelp.Text = "Help"
        '
        'btnApply
        '
        Me.btnApply.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnApply.Enabled = False
        Me.btnApply.Location = New System.Drawing.Point(230, 400)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(75, 22)
        Me.btnApply.TabIndex = 7
        Me.btnApply.Text = "Apply"
        '
        'btnCancel
        '
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(149, 400)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 22)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.Location = New System.Drawing.Point(68, 400)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 22)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        '
        'fXRateE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(396, 429)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.xtc)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fXRateE"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "X-Rate"
        CType(Me.xtc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtc.ResumeLayout(False)
        Me.tpGeneral.ResumeLayout(False)
        Me.tpGeneral.PerformLayout()
        CType(Me.lnkSourceID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tLastUpdate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tPriceFactor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tXRUSD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tCountry.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tXR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpMSTK.ResumeLayout(False)
        Me.tpMSTK.PerformLayout()
        CType(Me.rgForVal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MS_PriceFactor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cInverse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MS_Periodicity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MS_Close.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MS_Low.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MS_High.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MS_Open.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MS_Date.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Location.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SymbolM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpYahoo.ResumeLayout(False)
        Me.tpYahoo.PerformLayout()
        CType(Me.Y_PriceFactor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Y_Close.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Y_Low.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Y_High.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Y_Open.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Y_Date.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Y_Inverse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SymbolY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents xtc As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tpGeneral As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tpMSTK As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnHelp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents tpYahoo As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tXR As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tCountry As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tDescription As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tXRUSD As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabPrice As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tPriceFactor As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents tLastUpdate As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MS_Periodicity As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MS_Close As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MS_Low As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MS_High As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MS_Open As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MS_Date As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnLocation As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Location As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SymbolM As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lnkSourceID As QUAMENO.SwLookUpEditControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cInverse As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Y_Inverse As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SymbolY As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Y_Close As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Y_Low As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Y_High As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Y_Open As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Y_Date As QUAMENO.SwTextEdit
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grdMS As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvMS As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MS_PriceFactor As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Y_PriceFactor As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rgForVal As QUAMENO.SwLookUpEditControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
End Class
