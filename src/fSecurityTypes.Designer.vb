<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fSecurityTypes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fSecurityTypes))
        Me.grd = New DevExpress.XtraGrid.GridControl
        Me.TblSecurityTypesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsSecTypes = New QUAMENO.dsSecTypes
        Me.gv = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTypeName = New DevExpress.XtraGrid.Columns.GridColumn
        Me.repTypeName = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colDefSys = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ColColor = New DevExpress.XtraGrid.Columns.GridColumn
        Me.repColor = New QUAMENO.Sw1.RepositoryItemSwColorEdit
        Me.colTargetPrice = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepCHK = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.colInterestRate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colExpirationDate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPaymentDate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colFrequency = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAsset = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.TblSecurityTypesTableAdapter = New QUAMENO.dsSecTypesTableAdapters.tblSecurityTypesTableAdapter
        Me.imageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblSecurityTypesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsSecTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repTypeName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepCHK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grd
        '
        Me.grd.DataSource = Me.TblSecurityTypesBindingSource
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Location = New System.Drawing.Point(0, 0)
        Me.grd.MainView = Me.gv
        Me.grd.Name = "grd"
        Me.grd.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repTypeName, Me.repColor, Me.RepCHK})
        Me.grd.Size = New System.Drawing.Size(763, 403)
        Me.grd.TabIndex = 0
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gv, Me.GridView2})
        '
        'TblSecurityTypesBindingSource
        '
        Me.TblSecurityTypesBindingSource.DataMember = "tblSecurityTypes"
        Me.TblSecurityTypesBindingSource.DataSource = Me.DsSecTypes
        '
        'DsSecTypes
        '
        Me.DsSecTypes.DataSetName = "dsSecTypes"
        Me.DsSecTypes.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'gv
        '
        Me.gv.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colTypeName, Me.colDefSys, Me.ColColor, Me.colTargetPrice, Me.colInterestRate, Me.colExpirationDate, Me.colPaymentDate, Me.colFrequency, Me.colAsset})
        Me.gv.GridControl = Me.grd
        Me.gv.Name = "gv"
        Me.gv.OptionsView.ColumnAutoWidth = False
        '
        'colID
        '
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        '
        'colTypeName
        '
        Me.colTypeName.Caption = "Type Name"
        Me.colTypeName.ColumnEdit = Me.repTypeName
        Me.colTypeName.FieldName = "TypeName"
        Me.colTypeName.Name = "colTypeName"
        Me.colTypeName.OptionsColumn.FixedWidth = True
        Me.colTypeName.Visible = True
        Me.colTypeName.VisibleIndex = 0
        Me.colTypeName.Width = 100
        '
        'repTypeName
        '
        Me.repTypeName.AutoHeight = False
        Me.repTypeName.MaxLength = 50
        Me.repTypeName.Name = "repTypeName"
        Me.repTypeName.NullText = "[Add]"
        '
        'colDefSys
        '
        Me.colDefSys.FieldName = "DefSys"
        Me.colDefSys.Name = "colDefSys"
        Me.colDefSys.OptionsColumn.FixedWidth = True
        '
        'ColColor
        '
        Me.ColColor.Caption = "Color"
        Me.ColColor.ColumnEdit = Me.repColor
        Me.ColColor.FieldName = "Color"
        Me.ColColor.Name = "ColColor"
        Me.ColColor.OptionsColumn.FixedWidth = True
        Me.ColColor.Visible = True
        Me.ColColor.VisibleIndex = 1
        Me.ColColor.Width = 60
        '
        'repColor
        '
        Me.repColor.AutoHeight = False
        Me.repColor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repColor.Name = "repColor"
        Me.repColor.StoreColorAsInteger = True
        '
        'colTargetPrice
        '
        Me.colTargetPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.colTargetPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTargetPrice.Caption = "Target Price"
        Me.colTargetPrice.ColumnEdit = Me.RepCHK
        Me.colTargetPrice.FieldName = "TargetPrice"
        Me.colTargetPrice.Name = "colTargetPrice"
        Me.colTargetPrice.OptionsColumn.FixedWidth = True
        Me.colTargetPrice.Visible = True
        Me.colTargetPrice.VisibleIndex = 2
        Me.colTargetPrice.Width = 95
        '
        'RepCHK
        '
        Me.RepCHK.AutoHeight = False
        Me.RepCHK.Name = "RepCHK"
        Me.RepCHK.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.RepCHK.ValueGrayed = False
        '
        'colInterestRate
        '
        Me.colInterestRate.AppearanceHeader.Options.UseTextOptions = True
        Me.colInterestRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colInterestRate.Caption = "Interest Rate"
        Me.colInterestRate.ColumnEdit = Me.RepCHK
        Me.colInterestRate.FieldName = "InterestRate"
        Me.colInterestRate.Name = "colInterestRate"
        Me.colInterestRate.OptionsColumn.FixedWidth = True
        Me.colInterestRate.Visible = True
        Me.colInterestRate.VisibleIndex = 3
        Me.colInterestRate.Width = 95
        '
        'colExpirationDate
        '
        Me.colExpirationDate.AppearanceHeader.Options.UseTextOptions = True
        Me.colExpirationDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colExpirationDate.Caption = "Expiration Date"
        Me.colExpirationDate.ColumnEdit = Me.RepCHK
        Me.colExpirationDate.FieldName = "ExpirationDate"
        Me.colExpirationDate.Name = "colExpirationDate"
        Me.colExpirationDate.OptionsColumn.FixedWidth = True
        Me.colExpirationDate.Visible = True
        Me.colExpirationDate.VisibleIndex = 4
        Me.colExpirationDate.Width = 95
        '
        'colPaymentDate
        '
        Me.colPaymentDate.AppearanceHeader.Options.UseTextOptions = True
        Me.colPaymentDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPaymentDate.Caption = "Payment Date"
        Me.colPaymentDate.ColumnEdit = Me.RepCHK
        Me.colPaymentDate.FieldName = "PaymentDate"
        Me.colPaymentDate.Name = "colPaymentDate"
        Me.colPaymentDate.OptionsColumn.FixedWidth = True
        Me.colPaymentDate.Visible = True
        Me.colPaymentDate.VisibleIndex = 5
        Me.colPaymentDate.Width = 95
        '
        'colFrequency
        '
        Me.colFrequency.AppearanceHeader.Options.UseTextOptions = True
        Me.colFrequency.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colFrequency.Caption = "Frequency"
        Me.colFrequency.ColumnEdit = Me.RepCHK
        Me.colFrequency.FieldName = "Frequency"
        Me.colFrequency.Name = "colFrequency"
        Me.colFrequency.OptionsColumn.FixedWidth = True
        Me.colFrequency.Visible = True
        Me.colFrequency.VisibleIndex = 6
        Me.colFrequency.Width = 95
        '
        'colAsset
        '
        Me.colAsset.AppearanceHeader.Options.UseTextOptions = True
        Me.colAsset.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAsset.Caption = "Asset"
        Me.colAsset.ColumnEdit = Me.RepCHK
        Me.colAsset.FieldName = "Asset"
        Me.colAsset.Name = "colAsset"
        Me.colAsset.Visible = True
        Me.colAsset.VisibleIndex = 7
        Me.colAsset.Width = 95
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.grd
        Me.GridView2.Name = "GridView2"
        '
        'TblSecurityTypesTableAdapter
        '
        Me.TblSecurityTypesTableAdapter.ClearBeforeFill = True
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
        Me.btnCancel.Location = New System.Drawing.Point(230, 167)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.TabStop = False
        '
        'fSecurityTypes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(763, 403)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.btnCancel)
        Me.Name = "fSecurityTypes"
        Me.ShowIcon = False
        Me.Text = "Security Types"
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblSecurityTypesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsSecTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repTypeName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepCHK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents gv As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DsSecTypes As dsSecTypes
    Friend WithEvents TblSecurityTypesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblSecurityTypesTableAdapter As dsSecTypesTableAdapters.tblSecurityTypesTableAdapter
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTypeName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repTypeName As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents imageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colDefSys As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColColor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTargetPrice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepCHK As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents colInterestRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colExpirationDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPaymentDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFrequency As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repColor As QUAMENO.Sw1.RepositoryItemSwColorEdit
    Friend WithEvents colAsset As DevExpress.XtraGrid.Columns.GridColumn
End Class
