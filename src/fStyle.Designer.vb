<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fStyle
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fStyle))
        Me.grd = New DevExpress.XtraGrid.GridControl
        Me.TblStyleBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsStyle = New QUAMENO.dsStyle
        Me.gv = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colStyleID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colStyle = New DevExpress.XtraGrid.Columns.GridColumn
        Me.repText10 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colStyleDescription = New DevExpress.XtraGrid.Columns.GridColumn
        Me.repText50 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.TblStyleTableAdapter = New QUAMENO.dsStyleTableAdapters.tblStyleTableAdapter
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.imageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblStyleBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repText10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repText50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grd
        '
        Me.grd.DataSource = Me.TblStyleBindingSource
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Location = New System.Drawing.Point(0, 0)
        Me.grd.MainView = Me.gv
        Me.grd.Name = "grd"
        Me.grd.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repText10, Me.repText50})
        Me.grd.Size = New System.Drawing.Size(370, 311)
        Me.grd.TabIndex = 0
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gv})
        '
        'TblStyleBindingSource
        '
        Me.TblStyleBindingSource.DataMember = "tblStyle"
        Me.TblStyleBindingSource.DataSource = Me.DsStyle
        '
        'DsStyle
        '
        Me.DsStyle.DataSetName = "dsStyle"
        Me.DsStyle.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'gv
        '
        Me.gv.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colStyleID, Me.colStyle, Me.colStyleDescription})
        Me.gv.GridControl = Me.grd
        Me.gv.Name = "gv"
        Me.gv.OptionsView.ColumnAutoWidth = False
        '
        'colStyleID
        '
        Me.colStyleID.FieldName = "StyleID"
        Me.colStyleID.Name = "colStyleID"
        '
        'colStyle
        '
        Me.colStyle.Caption = "Style"
        Me.colStyle.ColumnEdit = Me.repText10
        Me.colStyle.FieldName = "Style"
        Me.colStyle.Name = "colStyle"
        Me.colStyle.OptionsColumn.FixedWidth = True
        Me.colStyle.Visible = True
        Me.colStyle.VisibleIndex = 0
        Me.colStyle.Width = 100
        '
        'repText10
        '
        Me.repText10.AutoHeight = False
        Me.repText10.MaxLength = 10
        Me.repText10.Name = "repText10"
        Me.repText10.NullText = "[Add]"
        '
        'colStyleDescription
        '
        Me.colStyleDescription.Caption = "Description"
        Me.colStyleDescription.ColumnEdit = Me.repText50
        Me.colStyleDescription.FieldName = "StyleDescription"
        Me.colStyleDescription.Name = "colStyleDescription"
        Me.colStyleDescription.OptionsColumn.FixedWidth = True
        Me.colStyleDescription.Visible = True
        Me.colStyleDescription.VisibleIndex = 1
        Me.colStyleDescription.Width = 200
        '
        'repText50
        '
        Me.repText50.AutoHeight = False
        Me.repText50.MaxLength = 50
        Me.repText50.Name = "repText50"
        '
        'TblStyleTableAdapter
        '
        Me.TblStyleTableAdapter.ClearBeforeFill = True
        '
        'SimpleButton1
        '
        Me.SimpleButton1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SimpleButton1.Location = New System.Drawing.Point(127, 64)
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
        'fStyle
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.SimpleButton1
        Me.ClientSize = New System.Drawing.Size(370, 311)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Name = "fStyle"
        Me.ShowIcon = False
        Me.Text = "Security Style"
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblStyleBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repText10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repText50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents gv As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DsStyle As QUAMENO.dsStyle
    Friend WithEvents TblStyleBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblStyleTableAdapter As QUAMENO.dsStyleTableAdapters.tblStyleTableAdapter
    Friend WithEvents colStyleID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStyle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents imageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents colStyleDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repText10 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents repText50 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
End Class
