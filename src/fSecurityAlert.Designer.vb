<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fSecurityAlert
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fSecurityAlert))
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.XField = New DevExpress.XtraEditors.ComboBoxEdit
        Me.XOp = New DevExpress.XtraEditors.ComboBoxEdit
        Me.XValue = New DevExpress.XtraEditors.SpinEdit
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton
        Me.btnHelp = New DevExpress.XtraEditors.SimpleButton
        Me.XAction = New DevExpress.XtraEditors.ComboBoxEdit
        CType(Me.XField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XOp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XAction.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(13, 13)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(10, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "IF"
        '
        'XField
        '
        Me.XField.EditValue = "Price"
        Me.XField.EnterMoveNextControl = True
        Me.XField.Location = New System.Drawing.Point(29, 10)
        Me.XField.Name = "XField"
        Me.XField.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.XField.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.XField.Properties.DropDownRows = 20
        Me.XField.Properties.Items.AddRange(New Object() {"Price", "MStk.High", "MStk.Low", "MStk.Volume", "Yh.Change", "Yh.% Change", "Yh.Bid", "Yh.Ask", "Yh.High", "Yh.Low", "Yh.Volume", "Yh.Avg. Vol", "Yh.P/E Ration", "Yh.Open Int."})
        Me.XField.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.XField.Properties.ValidateOnEnterKey = True
        Me.XField.Size = New System.Drawing.Size(108, 20)
        Me.XField.TabIndex = 1
        '
        'XOp
        '
        Me.XOp.EditValue = ">"
        Me.XOp.EnterMoveNextControl = True
        Me.XOp.Location = New System.Drawing.Point(143, 10)
        Me.XOp.Name = "XOp"
        Me.XOp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.XOp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.XOp.Properties.DropDownRows = 5
        Me.XOp.Properties.Items.AddRange(New Object() {">", ">=", "<", "<=", "="})
        Me.XOp.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.XOp.Properties.ValidateOnEnterKey = True
        Me.XOp.Size = New System.Drawing.Size(42, 20)
        Me.XOp.TabIndex = 2
        '
        'XValue
        '
        Me.XValue.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.XValue.EnterMoveNextControl = True
        Me.XValue.Location = New System.Drawing.Point(191, 10)
        Me.XValue.Name = "XValue"
        Me.XValue.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.XValue.Properties.DisplayFormat.FormatString = "n2"
        Me.XValue.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.XValue.Size = New System.Drawing.Size(87, 20)
        Me.XValue.TabIndex = 3
        '
        'btnCancel
        '
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(279, 37)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 22)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOK.Location = New System.Drawing.Point(198, 37)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 22)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        '
        'btnHelp
        '
        Me.btnHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnHelp.Location = New System.Drawing.Point(360, 37)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(75, 22)
        Me.btnHelp.TabIndex = 7
        Me.btnHelp.Text = "Help"
        '
        'XAction
        '
        Me.XAction.Location = New System.Drawing.Point(284, 10)
        Me.XAction.Name = "XAction"
        Me.XAction.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.XAction.Size = New System.Drawing.Size(151, 20)
        Me.XAction.TabIndex = 8
        '
        'fSecurityAlert
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(447, 67)
        Me.Controls.Add(Me.XAction)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.XValue)
        Me.Controls.Add(Me.XOp)
        Me.Controls.Add(Me.XField)
        Me.Controls.Add(Me.LabelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fSecurityAlert"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Security Alert"
        CType(Me.XField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XOp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XAction.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XField As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents XOp As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents XValue As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnHelp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XAction As DevExpress.XtraEditors.ComboBoxEdit
End Class
