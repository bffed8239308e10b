<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fImportSecurities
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
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.cFirst = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cmbTypeList = New QUAMENO.SwLookUpEditControl
        Me.cmbCurrencyList = New QUAMENO.SwLookUpEditControl
        Me.cmbCurrency = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Price = New DevExpress.XtraEditors.LabelControl
        Me.cmbDescription = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.cmbSymbol = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.cmbType = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.btnLocation = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.cmbSource = New DevExpress.XtraEditors.ComboBoxEdit
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.Location = New QUAMENO.SwTextEdit(Me.components)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cFirst.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.cmbTypeList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurrencyList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCurrency.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSymbol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Location.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 207)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(867, 243)
        Me.DataGridView1.TabIndex = 44
        '
        'cFirst
        '
        Me.cFirst.EditValue = True
        Me.cFirst.Location = New System.Drawing.Point(67, 77)
        Me.cFirst.Name = "cFirst"
        Me.cFirst.Properties.Caption = "First line contains headers"
        Me.cFirst.Size = New System.Drawing.Size(204, 19)
        Me.cFirst.TabIndex = 57
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(9, 45)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl8.TabIndex = 49
        Me.LabelControl8.Text = "Location"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.cmbTypeList)
        Me.Panel2.Controls.Add(Me.cmbCurrencyList)
        Me.Panel2.Controls.Add(Me.cmbCurrency)
        Me.Panel2.Controls.Add(Me.Price)
        Me.Panel2.Controls.Add(Me.cmbDescription)
        Me.Panel2.Controls.Add(Me.LabelControl4)
        Me.Panel2.Controls.Add(Me.cmbSymbol)
        Me.Panel2.Controls.Add(Me.LabelControl3)
        Me.Panel2.Controls.Add(Me.cmbType)
        Me.Panel2.Controls.Add(Me.LabelControl1)
        Me.Panel2.Location = New System.Drawing.Point(370, 31)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(356, 129)
        Me.Panel2.TabIndex = 52
        '
        'cmbTypeList
        '
        Me.cmbTypeList.Location = New System.Drawing.Point(214, 13)
        Me.cmbTypeList.Name = "cmbTypeList"
        Me.cmbTypeList.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.cmbTypeList.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.cmbTypeList.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.cmbTypeList.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.cmbTypeList.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbTypeList.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbTypeList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTypeList.Properties.NullText = ""
        Me.cmbTypeList.Size = New System.Drawing.Size(94, 20)
        Me.cmbTypeList.TabIndex = 36
        Me.cmbTypeList.Visible = False
        '
        'cmbCurrencyList
        '
        Me.cmbCurrencyList.Location = New System.Drawing.Point(214, 91)
        Me.cmbCurrencyList.Name = "cmbCurrencyList"
        Me.cmbCurrencyList.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.cmbCurrencyList.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.cmbCurrencyList.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.cmbCurrencyList.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.cmbCurrencyList.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmbCurrencyList.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cmbCurrencyList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCurrencyList.Properties.NullText = ""
        Me.cmbCurrencyList.Size = New System.Drawing.Size(94, 20)
        Me.cmbCurrencyList.TabIndex = 35
        Me.cmbCurrencyList.Visible = False
        '
        'cmbCurrency
        '
        Me.cmbCurrency.Location = New System.Drawing.Point(83, 91)
        Me.cmbCurrency.Name = "cmbCurrency"
        Me.cmbCurrency.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbCurrency.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbCurrency.Size = New System.Drawing.Size(100, 20)
        Me.cmbCurrency.TabIndex = 34
        '
        'Price
        '
        Me.Price.Location = New System.Drawing.Point(13, 94)
        Me.Price.Name = "Price"
        Me.Price.Size = New System.Drawing.Size(44, 13)
        Me.Price.TabIndex = 33
        Me.Price.Text = "Currency"
        '
        'cmbDescription
        '
        Me.cmbDescription.Location = New System.Drawing.Point(83, 65)
        Me.cmbDescription.Name = "cmbDescription"
        Me.cmbDescription.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbDescription.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbDescription.Size = New System.Drawing.Size(100, 20)
        Me.cmbDescription.TabIndex = 32
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(13, 68)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl4.TabIndex = 31
        Me.LabelControl4.Text = "Description"
        '
        'cmbSymbol
        '
        Me.cmbSymbol.Location = New System.Drawing.Point(83, 39)
        Me.cmbSymbol.Name = "cmbSymbol"
        Me.cmbSymbol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSymbol.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbSymbol.Size = New System.Drawing.Size(100, 20)
        Me.cmbSymbol.TabIndex = 30
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(13, 42)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl3.TabIndex = 29
        Me.LabelControl3.Text = "Symbol"
        '
        'cmbType
        '
        Me.cmbType.Location = New System.Drawing.Point(83, 13)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cmbType.Size = New System.Drawing.Size(100, 20)
        Me.cmbType.TabIndex = 28
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(13, 16)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl1.TabIndex = 27
        Me.LabelControl1.Text = "Type"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(370, 12)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl2.TabIndex = 53
        Me.LabelControl2.Text = "Mappings"
        '
        'btnLocation
        '
        Me.btnLocation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLocation.Image = My.Resources.Resources._1280757285_folder_select
        Me.btnLocation.Location = New System.Drawing.Point(316, 40)
        Me.btnLocation.Name = "btnLocation"
        Me.btnLocation.Size = New System.Drawing.Size(26, 22)
        Me.btnLocation.TabIndex = 51
        Me.btnLocation.TabStop = False
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(9, 12)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl9.TabIndex = 58
        Me.LabelControl9.Text = "Source"
        '
        'cmbSource
        '
        Me.cmbSource.EditValue = "Comma-delimited file (.csv)"
        Me.cmbSource.Location = New System.Drawing.Point(69, 9)
        Me.cmbSource.Name = "cmbSource"
        Me.cmbSource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSource.Properties.Items.AddRange(New Object() {"Comma-delimited file (.csv)", "Metastock Files (Symbol, Name)"})
        Me.cmbSource.Size = New System.Drawing.Size(186, 20)
        Me.cmbSource.TabIndex = 59
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Enabled = False
        Me.SimpleButton2.Location = New System.Drawing.Point(651, 178)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton2.TabIndex = 60
        Me.SimpleButton2.Text = "Import"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(11, 188)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl7.TabIndex = 61
        Me.LabelControl7.Text = "Preview"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.SimpleButton1)
        Me.Panel1.Controls.Add(Me.LabelControl7)
        Me.Panel1.Controls.Add(Me.SimpleButton2)
        Me.Panel1.Controls.Add(Me.cmbSource)
        Me.Panel1.Controls.Add(Me.LabelControl9)
        Me.Panel1.Controls.Add(Me.btnLocation)
        Me.Panel1.Controls.Add(Me.Location)
        Me.Panel1.Controls.Add(Me.LabelControl2)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.LabelControl8)
        Me.Panel1.Controls.Add(Me.cFirst)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(867, 207)
        Me.Panel1.TabIndex = 46
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(69, 178)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton1.TabIndex = 62
        Me.SimpleButton1.Text = "Select All"
        Me.SimpleButton1.Visible = False
        '
        'Location
        '
        Me.Location.EnterMoveNextControl = True
        Me.Location.Location = New System.Drawing.Point(69, 42)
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
        Me.Location.TabIndex = 50
        '
        'fImportSecurities
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(867, 450)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "fImportSecurities"
        Me.ShowIcon = False
        Me.Text = "Import Securities"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cFirst.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.cmbTypeList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurrencyList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbCurrency.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSymbol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Location.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents cFirst As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmbTypeList As QUAMENO.SwLookUpEditControl
    Friend WithEvents cmbCurrencyList As QUAMENO.SwLookUpEditControl
    Friend WithEvents Price As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbDescription As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSymbol As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Location As QUAMENO.SwTextEdit
    Friend WithEvents btnLocation As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSource As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmbCurrency As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
End Class
