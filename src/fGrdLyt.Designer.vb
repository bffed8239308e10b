<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fGrdLyt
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
        Me.Lst = New DevExpress.XtraEditors.ListBoxControl
        Me.SysGrdLytBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsGrdLyt = New QUAMENO.dsGrdLyt
        Me.SysGrdLytTableAdapter = New QUAMENO.dsGrdLytTableAdapters.sysGrdLytTableAdapter
        Me.cmdSil = New DevExpress.XtraEditors.SimpleButton
        CType(Me.Lst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SysGrdLytBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsGrdLyt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lst
        '
        Me.Lst.DataSource = Me.SysGrdLytBindingSource
        Me.Lst.DisplayMember = "UserLabel"
        Me.Lst.Dock = System.Windows.Forms.DockStyle.Top
        Me.Lst.Location = New System.Drawing.Point(0, 0)
        Me.Lst.Name = "Lst"
        Me.Lst.Size = New System.Drawing.Size(184, 213)
        Me.Lst.TabIndex = 0
        Me.Lst.ValueMember = "GLID"
        '
        'SysGrdLytBindingSource
        '
        Me.SysGrdLytBindingSource.DataMember = "sysGrdLyt"
        Me.SysGrdLytBindingSource.DataSource = Me.DsGrdLyt
        '
        'DsGrdLyt
        '
        Me.DsGrdLyt.DataSetName = "dsGrdLyt"
        Me.DsGrdLyt.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'SysGrdLytTableAdapter
        '
        Me.SysGrdLytTableAdapter.ClearBeforeFill = True
        '
        'cmdSil
        '
        Me.cmdSil.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSil.Location = New System.Drawing.Point(51, 219)
        Me.cmdSil.Name = "cmdSil"
        Me.cmdSil.Size = New System.Drawing.Size(75, 23)
        Me.cmdSil.TabIndex = 1
        Me.cmdSil.Text = "&Delete"
        '
        'fGrdLyt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(184, 244)
        Me.Controls.Add(Me.cmdSil)
        Me.Controls.Add(Me.Lst)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fGrdLyt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Layout List"
        CType(Me.Lst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SysGrdLytBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsGrdLyt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Lst As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents DsGrdLyt As QUAMENO.dsGrdLyt
    Friend WithEvents SysGrdLytBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SysGrdLytTableAdapter As QUAMENO.dsGrdLytTableAdapters.sysGrdLytTableAdapter
    Friend WithEvents cmdSil As DevExpress.XtraEditors.SimpleButton
End Class
