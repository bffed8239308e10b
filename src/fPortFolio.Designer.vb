<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fPortFolio
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents gv As DevExpress.XtraGrid.Views.Grid.GridView

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fPortFolio))
        Me.grd = New DevExpress.XtraGrid.GridControl
        Me.TblPortFolioBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsPortfolio = New QUAMENO.dsPortfolio
        Me.gv = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colPFID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPortfolio = New DevExpress.XtraGrid.Columns.GridColumn
        Me.rep50 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.collnkCurID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPFNote = New DevExpress.XtraGrid.Columns.GridColumn
        Me.r50 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colBalance = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPFFirstDate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPFLastDate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.TblPortFolioTableAdapter = New QUAMENO.dsPortfolioTableAdapters.tblPortFolioTableAdapter
        Me.imageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblPortFolioBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsPortfolio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rep50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.r50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grd
        '
        Me.grd.DataSource = Me.TblPortFolioBindingSource
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Location = New System.Drawing.Point(0, 0)
        Me.grd.MainView = Me.gv
        Me.grd.Name = "grd"
        Me.grd.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.rep50, Me.r50})
        Me.grd.Size = New System.Drawing.Size(858, 424)
        Me.grd.TabIndex = 0
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gv})
        '
        'TblPortFolioBindingSource
        '
        Me.TblPortFolioBindingSource.DataMember = "tblPortFolio"
        Me.TblPortFolioBindingSource.DataSource = Me.DsPortfolio
        '
        'DsPortfolio
        '
        Me.DsPortfolio.DataSetName = "dsPortfolio"
        Me.DsPortfolio.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'gv
        '
        Me.gv.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPFID, Me.colPortfolio, Me.collnkCurID, Me.colPFNote, Me.colBalance, Me.colPFFirstDate, Me.colPFLastDate})
        Me.gv.GridControl = Me.grd
        Me.gv.Name = "gv"
        Me.gv.OptionsView.ColumnAutoWidth = False
        '
        'colPFID
        '
        Me.colPFID.Caption = "PF No"
        Me.colPFID.FieldName = "PFID"
        Me.colPFID.Name = "colPFID"
        Me.colPFID.OptionsColumn.AllowFocus = False
        Me.colPFID.OptionsColumn.FixedWidth = True
        Me.colPFID.OptionsColumn.ReadOnly = True
        Me.colPFID.OptionsColumn.TabStop = False
        Me.colPFID.Visible = True
        Me.colPFID.VisibleIndex = 0
        Me.colPFID.Width = 50
        '
        'colPortfolio
        '
        Me.colPortfolio.ColumnEdit = Me.rep50
        Me.colPortfolio.FieldName = "Portfolio"
        Me.colPortfolio.Name = "colPortfolio"
        Me.colPortfolio.OptionsColumn.FixedWidth = True
        Me.colPortfolio.Visible = True
        Me.colPortfolio.VisibleIndex = 1
        Me.colPortfolio.Width = 150
        '
        'rep50
        '
        Me.rep50.AutoHeight = False
        Me.rep50.MaxLength = 50
        Me.rep50.Name = "rep50"
        Me.rep50.NullText = "[Add]"
        '
        'collnkCurID
        '
        Me.collnkCurID.Caption = "Portfolio Currency"
        Me.collnkCurID.FieldName = "lnkCurID"
        Me.collnkCurID.Name = "collnkCurID"
        Me.collnkCurID.OptionsColumn.FixedWidth = True
        Me.collnkCurID.Visible = True
        Me.collnkCurID.VisibleIndex = 2
        Me.collnkCurID.Width = 110
        '
        'colPFNote
        '
        Me.colPFNote.AppearanceHeader.Options.UseTextOptions = True
        Me.colPFNote.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPFNote.Caption = "Note"
        Me.colPFNote.ColumnEdit = Me.r50
        Me.colPFNote.FieldName = "PFNote"
        Me.colPFNote.Name = "colPFNote"
        Me.colPFNote.OptionsColumn.FixedWidth = True
        Me.colPFNote.Visible = True
        Me.colPFNote.VisibleIndex = 3
        Me.colPFNote.Width = 150
        '
        'r50
        '
        Me.r50.AutoHeight = False
        Me.r50.MaxLength = 50
        Me.r50.Name = "r50"
        '
        'colBalance
        '
        Me.colBalance.AppearanceHeader.Options.UseTextOptions = True
        Me.colBalance.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBalance.Caption = "Balance"
        Me.colBalance.DisplayFormat.FormatString = "n2"
        Me.colBalance.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBalance.FieldName = "PFBalance"
        Me.colBalance.Name = "colBalance"
        Me.colBalance.OptionsColumn.AllowEdit = False
        Me.colBalance.OptionsColumn.AllowFocus = False
        Me.colBalance.OptionsColumn.FixedWidth = True
        Me.colBalance.OptionsColumn.ReadOnly = True
        Me.colBalance.OptionsColumn.TabStop = False
        Me.colBalance.Visible = True
        Me.colBalance.VisibleIndex = 4
        Me.colBalance.Width = 100
        '
        'colPFFirstDate
        '
        Me.colPFFirstDate.Caption = "First Date"
        Me.colPFFirstDate.FieldName = "PFFirstDate"
        Me.colPFFirstDate.Name = "colPFFirstDate"
        Me.colPFFirstDate.OptionsColumn.AllowEdit = False
        Me.colPFFirstDate.OptionsColumn.AllowFocus = False
        Me.colPFFirstDate.OptionsColumn.FixedWidth = True
        Me.colPFFirstDate.OptionsColumn.ReadOnly = True
        Me.colPFFirstDate.OptionsColumn.TabStop = False
        Me.colPFFirstDate.Visible = True
        Me.colPFFirstDate.VisibleIndex = 5
        '
        'colPFLastDate
        '
        Me.colPFLastDate.AppearanceHeader.Options.UseTextOptions = True
        Me.colPFLastDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPFLastDate.Caption = "Last Date"
        Me.colPFLastDate.FieldName = "PFLastDate"
        Me.colPFLastDate.Name = "colPFLastDate"
        Me.colPFLastDate.OptionsColumn.AllowEdit = False
        Me.colPFLastDate.OptionsColumn.AllowFocus = False
        Me.colPFLastDate.OptionsColumn.FixedWidth = True
        Me.colPFLastDate.OptionsColumn.ReadOnly = True
        Me.colPFLastDate.OptionsColumn.TabStop = False
        Me.colPFLastDate.Visible = True
        Me.colPFLastDate.VisibleIndex = 6
        '
        'TblPortFolioTableAdapter
        '
        Me.TblPortFolioTableAdapter.ClearBeforeFill = True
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
        Me.btnCancel.Location = New System.Drawing.Point(362, 201)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.TabStop = False
        '
        'fPortFolio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(858, 424)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.btnCancel)
        Me.Name = "fPortFolio"
        Me.ShowIcon = False
        Me.Text = "Portfolio(s)"
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblPortFolioBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsPortfolio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rep50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.r50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DsPortfolio As QUAMENO.dsPortfolio
    Friend WithEvents TblPortFolioBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblPortFolioTableAdapter As QUAMENO.dsPortfolioTableAdapters.tblPortFolioTableAdapter
    Friend WithEvents colPFID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPortfolio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents imageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents collnkCurID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents rep50 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colBalance As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPFLastDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPFNote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents r50 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colPFFirstDate As DevExpress.XtraGrid.Columns.GridColumn
End Class
