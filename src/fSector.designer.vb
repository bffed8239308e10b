<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fSector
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fSector))
        Me.grd = New DevExpress.XtraGrid.GridControl
        Me.TblSectorBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsSector = New QUAMENO.dsSector
        Me.gv = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colSectorID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSectorCode = New DevExpress.XtraGrid.Columns.GridColumn
        Me.repText4 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colSectorName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.repText50 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.TblSectorTableAdapter = New QUAMENO.dsSectorTableAdapters.tblSectorTableAdapter
        Me.imageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblSectorBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsSector, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repText4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repText50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grd
        '
        Me.grd.DataSource = Me.TblSectorBindingSource
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Location = New System.Drawing.Point(0, 0)
        Me.grd.MainView = Me.gv
        Me.grd.Name = "grd"
        Me.grd.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repText4, Me.repText50})
        Me.grd.Size = New System.Drawing.Size(475, 319)
        Me.grd.TabIndex = 0
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gv})
        '
        'TblSectorBindingSource
        '
        Me.TblSectorBindingSource.DataMember = "tblSector"
        Me.TblSectorBindingSource.DataSource = Me.DsSector
        '
        'DsSector
        '
        Me.DsSector.DataSetName = "dsSector"
        Me.DsSector.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'gv
        '
        Me.gv.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSectorID, Me.colSectorCode, Me.colSectorName})
        Me.gv.GridControl = Me.grd
        Me.gv.Name = "gv"
        Me.gv.OptionsView.ColumnAutoWidth = False
        '
        'colSectorID
        '
        Me.colSectorID.FieldName = "SectorID"
        Me.colSectorID.Name = "colSectorID"
        '
        'colSectorCode
        '
        Me.colSectorCode.AppearanceHeader.Options.UseTextOptions = True
        Me.colSectorCode.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSectorCode.Caption = "Sector"
        Me.colSectorCode.ColumnEdit = Me.repText4
        Me.colSectorCode.FieldName = "SectorCode"
        Me.colSectorCode.Name = "colSectorCode"
        Me.colSectorCode.OptionsColumn.FixedWidth = True
        Me.colSectorCode.Visible = True
        Me.colSectorCode.VisibleIndex = 0
        Me.colSectorCode.Width = 120
        '
        'repText4
        '
        Me.repText4.AutoHeight = False
        Me.repText4.MaxLength = 4
        Me.repText4.Name = "repText4"
        Me.repText4.NullText = "[Add]"
        '
        'colSectorName
        '
        Me.colSectorName.AppearanceHeader.Options.UseTextOptions = True
        Me.colSectorName.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSectorName.Caption = "Description"
        Me.colSectorName.ColumnEdit = Me.repText50
        Me.colSectorName.FieldName = "SectorName"
        Me.colSectorName.Name = "colSectorName"
        Me.colSectorName.OptionsColumn.FixedWidth = True
        Me.colSectorName.Visible = True
        Me.colSectorName.VisibleIndex = 1
        Me.colSectorName.Width = 200
        '
        'repText50
        '
        Me.repText50.AutoHeight = False
        Me.repText50.MaxLength = 50
        Me.repText50.Name = "repText50"
        '
        'TblSectorTableAdapter
        '
        Me.TblSectorTableAdapter.ClearBeforeFill = True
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
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(200, 148)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.TabStop = False
        '
        'fSector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(475, 319)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.btnCancel)
        Me.Name = "fSector"
        Me.ShowIcon = False
        Me.Text = "Security Sector"
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblSectorBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsSector, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repText4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repText50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents gv As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DsSector As QUAMENO.dsSector
    Friend WithEvents TblSectorBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblSectorTableAdapter As QUAMENO.dsSectorTableAdapters.tblSectorTableAdapter
    Friend WithEvents colSectorID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSectorCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSectorName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents imageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents repText4 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents repText50 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
End Class
