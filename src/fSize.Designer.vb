<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fSize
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fSize))
        Me.grd = New DevExpress.XtraGrid.GridControl
        Me.TblSizeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsSize = New QUAMENO.dsSize
        Me.gv = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colSizeID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSize = New DevExpress.XtraGrid.Columns.GridColumn
        Me.repText10 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colSizeDescription = New DevExpress.XtraGrid.Columns.GridColumn
        Me.repText50 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.TblSizeTableAdapter = New QUAMENO.dsSizeTableAdapters.tblSizeTableAdapter
        Me.imageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblSizeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repText10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repText50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grd
        '
        Me.grd.DataSource = Me.TblSizeBindingSource
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Location = New System.Drawing.Point(0, 0)
        Me.grd.MainView = Me.gv
        Me.grd.Name = "grd"
        Me.grd.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repText10, Me.repText50})
        Me.grd.Size = New System.Drawing.Size(350, 262)
        Me.grd.TabIndex = 0
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gv, Me.GridView2})
        '
        'TblSizeBindingSource
        '
        Me.TblSizeBindingSource.DataMember = "tblSize"
        Me.TblSizeBindingSource.DataSource = Me.DsSize
        '
        'DsSize
        '
        Me.DsSize.DataSetName = "dsSize"
        Me.DsSize.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'gv
        '
        Me.gv.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSizeID, Me.colSize, Me.colSizeDescription})
        Me.gv.GridControl = Me.grd
        Me.gv.Name = "gv"
        Me.gv.OptionsView.ColumnAutoWidth = False
        Me.gv.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        '
        'colSizeID
        '
        Me.colSizeID.FieldName = "SizeID"
        Me.colSizeID.Name = "colSizeID"
        '
        'colSize
        '
        Me.colSize.AppearanceHeader.Options.UseTextOptions = True
        Me.colSize.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSize.Caption = "Size"
        Me.colSize.ColumnEdit = Me.repText10
        Me.colSize.FieldName = "Size"
        Me.colSize.Name = "colSize"
        Me.colSize.OptionsColumn.FixedWidth = True
        Me.colSize.Visible = True
        Me.colSize.VisibleIndex = 0
        Me.colSize.Width = 100
        '
        'repText10
        '
        Me.repText10.AutoHeight = False
        Me.repText10.MaxLength = 10
        Me.repText10.Name = "repText10"
        Me.repText10.NullText = "[Add]"
        '
        'colSizeDescription
        '
        Me.colSizeDescription.AppearanceHeader.Options.UseTextOptions = True
        Me.colSizeDescription.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSizeDescription.Caption = "Description"
        Me.colSizeDescription.ColumnEdit = Me.repText50
        Me.colSizeDescription.FieldName = "SizeDescription"
        Me.colSizeDescription.Name = "colSizeDescription"
        Me.colSizeDescription.OptionsColumn.FixedWidth = True
        Me.colSizeDescription.Visible = True
        Me.colSizeDescription.VisibleIndex = 1
        Me.colSizeDescription.Width = 200
        '
        'repText50
        '
        Me.repText50.AutoHeight = False
        Me.repText50.MaxLength = 50
        Me.repText50.Name = "repText50"
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.grd
        Me.GridView2.Name = "GridView2"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SimpleButton1.Location = New System.Drawing.Point(145, 76)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton1.TabIndex = 1
        Me.SimpleButton1.TabStop = False
        Me.SimpleButton1.Text = "SimpleButton1"
        '
        'TblSizeTableAdapter
        '
        Me.TblSizeTableAdapter.ClearBeforeFill = True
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
        'fSize
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.SimpleButton1
        Me.ClientSize = New System.Drawing.Size(350, 262)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Name = "fSize"
        Me.ShowIcon = False
        Me.Text = "Security Size"
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblSizeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repText10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repText50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents gv As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DsSize As QUAMENO.dsSize
    Friend WithEvents TblSizeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblSizeTableAdapter As QUAMENO.dsSizeTableAdapters.tblSizeTableAdapter
    Friend WithEvents colSizeID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSize As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSizeDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repText10 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents repText50 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents imageCollection1 As DevExpress.Utils.ImageCollection
End Class
