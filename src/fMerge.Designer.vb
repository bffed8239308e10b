<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fMerge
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
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cOld = New QUAMENO.SwLookUpEditControl()
        Me.cNew = New QUAMENO.SwLookUpEditControl()
        Me.tOldDescription = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.tDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.SpinEdit1 = New DevExpress.XtraEditors.SpinEdit()
        Me.SpinEdit2 = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.SpinEdit3 = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.cOld.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cNew.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(103, 44)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Old Symbol"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(98, 70)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "New Symbol"
        '
        'cOld
        '
        Me.cOld.Location = New System.Drawing.Point(172, 41)
        Me.cOld.Name = "cOld"
        Me.cOld.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.cOld.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.cOld.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.cOld.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.cOld.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cOld.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cOld.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cOld.Properties.NullText = ""
        Me.cOld.Size = New System.Drawing.Size(100, 20)
        Me.cOld.TabIndex = 2
        '
        'cNew
        '
        Me.cNew.Location = New System.Drawing.Point(172, 67)
        Me.cNew.Name = "cNew"
        Me.cNew.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.cNew.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.cNew.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.cNew.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.cNew.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cNew.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.cNew.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.cNew.Properties.NullText = ""
        Me.cNew.Size = New System.Drawing.Size(100, 20)
        Me.cNew.TabIndex = 3
        '
        'tOldDescription
        '
        Me.tOldDescription.Location = New System.Drawing.Point(278, 44)
        Me.tOldDescription.Name = "tOldDescription"
        Me.tOldDescription.Size = New System.Drawing.Size(112, 13)
        Me.tOldDescription.TabIndex = 4
        Me.tOldDescription.Text = "Old security description"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(278, 70)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(117, 13)
        Me.LabelControl3.TabIndex = 5
        Me.LabelControl3.Text = "New security description"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(133, 15)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl4.TabIndex = 7
        Me.LabelControl4.Text = "Date"
        '
        'tDate
        '
        Me.tDate.EditValue = Nothing
        Me.tDate.Location = New System.Drawing.Point(172, 12)
        Me.tDate.Name = "tDate"
        Me.tDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.tDate.Size = New System.Drawing.Size(100, 20)
        Me.tDate.TabIndex = 8
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(15, 98)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(141, 13)
        Me.LabelControl5.TabIndex = 9
        Me.LabelControl5.Text = "Merged Company Share Price"
        '
        'SpinEdit1
        '
        Me.SpinEdit1.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit1.Location = New System.Drawing.Point(172, 95)
        Me.SpinEdit1.Name = "SpinEdit1"
        Me.SpinEdit1.Properties.DisplayFormat.FormatString = "n2"
        Me.SpinEdit1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit1.Size = New System.Drawing.Size(100, 20)
        Me.SpinEdit1.TabIndex = 10
        '
        'SpinEdit2
        '
        Me.SpinEdit2.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit2.Location = New System.Drawing.Point(172, 121)
        Me.SpinEdit2.Name = "SpinEdit2"
        Me.SpinEdit2.Properties.DisplayFormat.FormatString = "n0"
        Me.SpinEdit2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit2.Size = New System.Drawing.Size(100, 20)
        Me.SpinEdit2.TabIndex = 12
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(31, 124)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(125, 13)
        Me.LabelControl6.TabIndex = 11
        Me.LabelControl6.Text = "Quantity Shares Received"
        '
        'SpinEdit3
        '
        Me.SpinEdit3.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit3.Location = New System.Drawing.Point(172, 147)
        Me.SpinEdit3.Name = "SpinEdit3"
        Me.SpinEdit3.Properties.DisplayFormat.FormatString = "n4"
        Me.SpinEdit3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit3.Size = New System.Drawing.Size(100, 20)
        Me.SpinEdit3.TabIndex = 14
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(123, 150)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl7.TabIndex = 13
        Me.LabelControl7.Text = "X-Rate"
        '
        'btnSave
        '
        Me.btnSave.Image = Global.QUAMENO.My.Resources.Resources._1271158716_accept
        Me.btnSave.Location = New System.Drawing.Point(203, 173)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(69, 23)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "Accept"
        '
        'fMerge
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(426, 202)
        Me.Controls.Add(Me.SpinEdit3)
        Me.Controls.Add(Me.LabelControl7)
        Me.Controls.Add(Me.SpinEdit2)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.SpinEdit1)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.tDate)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.tOldDescription)
        Me.Controls.Add(Me.cNew)
        Me.Controls.Add(Me.cOld)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fMerge"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MERGER (Exchange Stock for Stock)"
        CType(Me.cOld.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cNew.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cOld As QUAMENO.SwLookUpEditControl
    Friend WithEvents cNew As QUAMENO.SwLookUpEditControl
    Friend WithEvents tOldDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpinEdit1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpinEdit2 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpinEdit3 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
End Class
