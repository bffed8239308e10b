<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fActMap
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fActMap))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        Me.btnOk = New DevExpress.XtraEditors.SimpleButton
        Me.grd = New DevExpress.XtraGrid.GridControl
        Me.TblActMapBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsActMap = New QUAMENO.dsActMap
        Me.gv = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colO = New DevExpress.XtraGrid.Columns.GridColumn
        Me.TblActMapTableAdapter = New QUAMENO.dsActMapTableAdapters.tblActMapTableAdapter
        Me.imageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblActMapBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsActMap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.btnCancel)
        Me.GroupControl1.Controls.Add(Me.btnOk)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.ShowCaption = False
        Me.GroupControl1.Size = New System.Drawing.Size(228, 44)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "GroupControl1"
        '
        'btnCancel
        '
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCancel.Image = My.Resources.Resources._1303376429_arrow_return_180_left
        Me.btnCancel.Location = New System.Drawing.Point(84, 12)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(66, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        '
        'btnOk
        '
        Me.btnOk.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnOk.Image = My.Resources.Resources._1343118261_check
        Me.btnOk.Location = New System.Drawing.Point(12, 12)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(66, 23)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "Ok"
        '
        'grd
        '
        Me.grd.DataSource = Me.TblActMapBindingSource
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Location = New System.Drawing.Point(0, 44)
        Me.grd.MainView = Me.gv
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(228, 327)
        Me.grd.TabIndex = 1
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gv})
        '
        'TblActMapBindingSource
        '
        Me.TblActMapBindingSource.DataMember = "tblActMap"
        Me.TblActMapBindingSource.DataSource = Me.DsActMap
        '
        'DsActMap
        '
        Me.DsActMap.DataSetName = "dsActMap"
        Me.DsActMap.EnforceConstraints = False
        Me.DsActMap.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'gv
        '
        Me.gv.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colT, Me.colO})
        Me.gv.GridControl = Me.grd
        Me.gv.Name = "gv"
        Me.gv.OptionsCustomization.AllowFilter = False
        Me.gv.OptionsCustomization.AllowGroup = False
        Me.gv.OptionsView.ColumnAutoWidth = False
        Me.gv.OptionsView.EnableAppearanceEvenRow = True
        Me.gv.OptionsView.ShowGroupPanel = False
        '
        'colT
        '
        Me.colT.AppearanceHeader.Options.UseTextOptions = True
        Me.colT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colT.Caption = "File"
        Me.colT.FieldName = "Their"
        Me.colT.Name = "colT"
        Me.colT.OptionsColumn.AllowMove = False
        Me.colT.OptionsColumn.AllowShowHide = False
        Me.colT.OptionsColumn.FixedWidth = True
        Me.colT.OptionsColumn.ReadOnly = True
        Me.colT.Visible = True
        Me.colT.VisibleIndex = 0
        Me.colT.Width = 80
        '
        'colO
        '
        Me.colO.AppearanceHeader.Options.UseTextOptions = True
        Me.colO.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colO.Caption = "System"
        Me.colO.FieldName = "Our"
        Me.colO.Name = "colO"
        Me.colO.OptionsColumn.AllowMove = False
        Me.colO.OptionsColumn.AllowShowHide = False
        Me.colO.OptionsColumn.FixedWidth = True
        Me.colO.Visible = True
        Me.colO.VisibleIndex = 1
        Me.colO.Width = 80
        '
        'TblActMapTableAdapter
        '
        Me.TblActMapTableAdapter.ClearBeforeFill = True
        '
        'imageCollection1
        '
        Me.imageCollection1.ImageStream = CType(resources.GetObject("imageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.imageCollection1.Images.SetKeyName(0, "Kaydet.png")
        Me.imageCollection1.Images.SetKeyName(1, "Projects.png")
        Me.imageCollection1.Images.SetKeyName(2, "Refresh.png")
        Me.imageCollection1.Images.SetKeyName(3, "Remove.png")
        Me.imageCollection1.Images.SetKeyName(4, "Undo.png")
        Me.imageCollection1.Images.SetKeyName(5, "Yeni.png")
        Me.imageCollection1.Images.SetKeyName(6, "stop_24x24.png")
        Me.imageCollection1.Images.SetKeyName(7, "KolonSec.PNG")
        Me.imageCollection1.Images.SetKeyName(8, "History.png")
        Me.imageCollection1.Images.SetKeyName(9, "Print_16x16.png")
        Me.imageCollection1.Images.SetKeyName(10, "RollBack_24x24.png")
        Me.imageCollection1.Images.SetKeyName(11, "Copy_16x16.png")
        Me.imageCollection1.Images.SetKeyName(12, "Excel.jpg")
        Me.imageCollection1.Images.SetKeyName(13, "PDF.png")
        Me.imageCollection1.Images.SetKeyName(14, "html.png")
        Me.imageCollection1.Images.SetKeyName(15, "xml.gif")
        Me.imageCollection1.Images.SetKeyName(16, "Contact.jpg")
        Me.imageCollection1.Images.SetKeyName(17, "Rtf.gif")
        Me.imageCollection1.Images.SetKeyName(18, "txt.gif")
        Me.imageCollection1.Images.SetKeyName(19, "export.gif")
        Me.imageCollection1.Images.SetKeyName(20, "Acc.png")
        Me.imageCollection1.Images.SetKeyName(21, "Stock.png")
        '
        'fActMap
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(228, 371)
        Me.ControlBox = False
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.GroupControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fActMap"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Action Mapping"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblActMapBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsActMap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents gv As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DsActMap As QUAMENO.dsActMap
    Friend WithEvents TblActMapBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblActMapTableAdapter As QUAMENO.dsActMapTableAdapters.tblActMapTableAdapter
    Friend WithEvents imageCollection1 As DevExpress.Utils.ImageCollection
End Class
