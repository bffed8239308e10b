<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fAgreement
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
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.btnAgree = New DevExpress.XtraEditors.SimpleButton
        Me.btnDontAgree = New DevExpress.XtraEditors.SimpleButton
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit
        Me.RichEditControl1 = New DevExpress.XtraRichEdit.RichEditControl
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl1
        '
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(35, 149)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(500, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Please read the following software license agreement.  If you agree the terms, ch" & _
            "eck the ""Agree"" box"
        '
        'LabelControl2
        '
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(35, 168)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(500, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "to continue with the program."
        '
        'btnAgree
        '
        Me.btnAgree.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAgree.Location = New System.Drawing.Point(352, 439)
        Me.btnAgree.Name = "btnAgree"
        Me.btnAgree.Size = New System.Drawing.Size(85, 23)
        Me.btnAgree.TabIndex = 0
        Me.btnAgree.Text = "YES , ACCEPT"
        '
        'btnDontAgree
        '
        Me.btnDontAgree.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDontAgree.Location = New System.Drawing.Point(444, 439)
        Me.btnDontAgree.Name = "btnDontAgree"
        Me.btnDontAgree.Size = New System.Drawing.Size(85, 23)
        Me.btnDontAgree.TabIndex = 1
        Me.btnDontAgree.Text = "DECLINE"
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureEdit1.EditValue = Global.QUAMENO.My.Resources.Resources.Agreement1
        Me.PictureEdit1.Location = New System.Drawing.Point(0, 0)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.PictureEdit1.Size = New System.Drawing.Size(570, 143)
        Me.PictureEdit1.TabIndex = 0
        '
        'RichEditControl1
        '
        Me.RichEditControl1.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.Simple
        Me.RichEditControl1.Location = New System.Drawing.Point(35, 187)
        Me.RichEditControl1.Name = "RichEditControl1"
        Me.RichEditControl1.Options.DocumentSaveOptions.CurrentFormat = DevExpress.XtraRichEdit.DocumentFormat.Html
        Me.RichEditControl1.Options.DocumentSaveOptions.DefaultFormat = DevExpress.XtraRichEdit.DocumentFormat.Html
        Me.RichEditControl1.Options.HorizontalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.RichEditControl1.Options.VerticalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.RichEditControl1.ReadOnly = True
        Me.RichEditControl1.Size = New System.Drawing.Size(494, 236)
        Me.RichEditControl1.TabIndex = 3
        Me.RichEditControl1.Views.SimpleView.Padding = New System.Windows.Forms.Padding(2, 2, 10, 0)
        Me.RichEditControl1.Views.SimpleView.ZoomFactor = 0.8!
        '
        'fAgreement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(570, 480)
        Me.ControlBox = False
        Me.Controls.Add(Me.RichEditControl1)
        Me.Controls.Add(Me.btnDontAgree)
        Me.Controls.Add(Me.btnAgree)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.PictureEdit1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fAgreement"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "License Agreement"
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnAgree As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDontAgree As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RichEditControl1 As DevExpress.XtraRichEdit.RichEditControl
End Class
