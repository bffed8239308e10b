<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fRegion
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

    'NOTE: the following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fRegion))
        Me.grd = New DevExpress.XtraGrid.GridControl
        Me.TblRegionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsRegion = New QUAMENO.dsRegion
        Me.gv = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colRegID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colRegionCode = New DevExpress.XtraGrid.Columns.GridColumn
        Me.repText6 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colRegionName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.repText50 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.TblRegionTableAdapter = New QUAMENO.dsRegionTableAdapters.tblRegionTableAdapter
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.imageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblRegionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsRegion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repText6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repText50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grd
        '
        Me.grd.DataSource = Me.TblRegionBindingSource
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Location = New System.Drawing.Point(0, 0)
        Me.grd.MainView = Me.gv
        Me.grd.Name = "grd"
        Me.grd.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repText6, Me.repText50})
        Me.grd.Size = New System.Drawing.Size(359, 280)
        Me.grd.TabIndex = 0
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gv})
        '
        'TblRegionBindingSource
        '
        Me.TblRegionBindingSource.DataMember = "tblRegion"
        Me.TblRegionBindingSource.DataSource = Me.DsRegion
        '
        'DsRegion
        '
        Me.DsRegion.DataSetName = "dsRegion"
        Me.DsRegion.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'gv
        '
        Me.gv.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRegID, Me.colRegionCode, Me.colRegionName})
        Me.gv.GridControl = Me.grd
        Me.gv.Name = "gv"
        Me.gv.OptionsView.ColumnAutoWidth = False
        '
        'colRegID
        '
        Me.colRegID.FieldName = "RegID"
        Me.colRegID.Name = "colRegID"
        '
        'colRegionCode
        '
        Me.colRegionCode.AppearanceHeader.Options.UseTextOptions = True
        Me.colRegionCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colRegionCode.Caption = "Region"
        Me.colRegionCode.ColumnEdit = Me.repText6
        Me.colRegionCode.FieldName = "RegionCode"
        Me.colRegionCode.Name = "colRegionCode"
        Me.colRegionCode.OptionsColumn.FixedWidth = True
        Me.colRegionCode.Visible = True
        Me.colRegionCode.VisibleIndex = 0
        '
        'repText6
        '
        Me.repText6.AutoHeight = False
        Me.repText6.MaxLength = 6
        Me.repText6.Name = "repText6"
        Me.repText6.NullText = "[Add]"
        '
        'colRegionName
        '
        Me.colRegionName.AppearanceHeader.Options.UseTextOptions = True
        Me.colRegionName.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colRegionName.Caption = "Description"
        Me.colRegionName.ColumnEdit = Me.repText50
        Me.colRegionName.FieldName = "RegionName"
        Me.colRegionName.Name = "colRegionName"
        Me.colRegionName.OptionsColumn.FixedWidth = True
        Me.colRegionName.Visible = True
        Me.colRegionName.VisibleIndex = 1
        Me.colRegionName.Width = 200
        '
        'repText50
        '
        Me.repText50.AutoHeight = False
        Me.repText50.MaxLength = 50
        Me.repText50.Name = "repText50"
        '
        'TblRegionTableAdapter
        '
        Me.TblRegionTableAdapter.ClearBeforeFill = True
        '
        'SimpleButton1
        '
        Me.SimpleButton1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SimpleButton1.Location = New System.Drawing.Point(148, 79)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton1.TabIndex = 1
        Me.SimpleButton1.TabStop = False
        Me.SimpleButton1.Text = "SimpleButton1"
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
        'fRegion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.SimpleButton1
        Me.ClientSize = New System.Drawing.Size(359, 280)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Name = "fRegion"
        Me.ShowIcon = False
        Me.Text = "Security Region"
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblRegionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsRegion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repText6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repText50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents gv As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DsRegion As QUAMENO.dsRegion
    Friend WithEvents TblRegionBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblRegionTableAdapter As QUAMENO.dsRegionTableAdapters.tblRegionTableAdapter
    Friend WithEvents colRegID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRegionCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRegionName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents imageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents repText6 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents repText50 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
End Class
