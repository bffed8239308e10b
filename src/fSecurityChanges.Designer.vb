<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fSecurityChanges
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fSecurityChanges))
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.grd = New DevExpress.XtraGrid.GridControl
        Me.TblSecurityChangesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsSecurityChanges = New QUAMENO.dsSecurityChanges
        Me.gv = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colChangeID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colChangeDate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.collnkSID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colExSymbol = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNewSymbol = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.TblSecurityChangesTableAdapter = New QUAMENO.dsSecurityChangesTableAdapters.tblSecurityChangesTableAdapter
        Me.imageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton
        Me.btnDeleteSecurity = New DevExpress.XtraEditors.SimpleButton
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblSecurityChangesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsSecurityChanges, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SimpleButton1
        '
        Me.SimpleButton1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SimpleButton1.Location = New System.Drawing.Point(183, 107)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton1.TabIndex = 0
        Me.SimpleButton1.TabStop = False
        Me.SimpleButton1.Text = "SimpleButton1"
        '
        'grd
        '
        Me.grd.DataSource = Me.TblSecurityChangesBindingSource
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Location = New System.Drawing.Point(0, 33)
        Me.grd.MainView = Me.gv
        Me.grd.Name = "grd"
        Me.grd.Size = New System.Drawing.Size(495, 359)
        Me.grd.TabIndex = 1
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gv, Me.GridView2})
        '
        'TblSecurityChangesBindingSource
        '
        Me.TblSecurityChangesBindingSource.DataMember = "tblSecurityChanges"
        Me.TblSecurityChangesBindingSource.DataSource = Me.DsSecurityChanges
        '
        'DsSecurityChanges
        '
        Me.DsSecurityChanges.DataSetName = "dsSecurityChanges"
        Me.DsSecurityChanges.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'gv
        '
        Me.gv.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colChangeID, Me.colChangeDate, Me.collnkSID, Me.colExSymbol, Me.colNewSymbol})
        Me.gv.GridControl = Me.grd
        Me.gv.Name = "gv"
        Me.gv.OptionsView.ColumnAutoWidth = False
        '
        'colChangeID
        '
        Me.colChangeID.FieldName = "ChangeID"
        Me.colChangeID.Name = "colChangeID"
        '
        'colChangeDate
        '
        Me.colChangeDate.AppearanceHeader.Options.UseTextOptions = True
        Me.colChangeDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colChangeDate.FieldName = "ChangeDate"
        Me.colChangeDate.Name = "colChangeDate"
        Me.colChangeDate.OptionsColumn.FixedWidth = True
        Me.colChangeDate.Visible = True
        Me.colChangeDate.VisibleIndex = 0
        Me.colChangeDate.Width = 85
        '
        'collnkSID
        '
        Me.collnkSID.FieldName = "lnkSID"
        Me.collnkSID.Name = "collnkSID"
        Me.collnkSID.OptionsColumn.FixedWidth = True
        '
        'colExSymbol
        '
        Me.colExSymbol.AppearanceHeader.Options.UseTextOptions = True
        Me.colExSymbol.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colExSymbol.Caption = "Old"
        Me.colExSymbol.FieldName = "ExSymbol"
        Me.colExSymbol.Name = "colExSymbol"
        Me.colExSymbol.OptionsColumn.FixedWidth = True
        Me.colExSymbol.Visible = True
        Me.colExSymbol.VisibleIndex = 1
        Me.colExSymbol.Width = 100
        '
        'colNewSymbol
        '
        Me.colNewSymbol.AppearanceHeader.Options.UseTextOptions = True
        Me.colNewSymbol.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colNewSymbol.Caption = "New"
        Me.colNewSymbol.FieldName = "NewSymbol"
        Me.colNewSymbol.Name = "colNewSymbol"
        Me.colNewSymbol.OptionsColumn.FixedWidth = True
        Me.colNewSymbol.Visible = True
        Me.colNewSymbol.VisibleIndex = 2
        Me.colNewSymbol.Width = 100
        '
        'GridView2
        '
        Me.GridView2.GridControl = Me.grd
        Me.GridView2.Name = "GridView2"
        '
        'TblSecurityChangesTableAdapter
        '
        Me.TblSecurityChangesTableAdapter.ClearBeforeFill = True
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
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.SimpleButton2)
        Me.GroupControl1.Controls.Add(Me.btnDeleteSecurity)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.ShowCaption = False
        Me.GroupControl1.Size = New System.Drawing.Size(495, 33)
        Me.GroupControl1.TabIndex = 9
        Me.GroupControl1.Text = "GroupControl1"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton2.Image = Global.QUAMENO.My.Resources.Resources._1346825082_trash_can_delete
        Me.SimpleButton2.Location = New System.Drawing.Point(42, 5)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(24, 23)
        Me.SimpleButton2.TabIndex = 25
        Me.SimpleButton2.ToolTip = "Delete All Security Symbol Changes"
        '
        'btnDeleteSecurity
        '
        Me.btnDeleteSecurity.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeleteSecurity.Image = Global.QUAMENO.My.Resources.Resources._1322679936_list_remove
        Me.btnDeleteSecurity.Location = New System.Drawing.Point(12, 5)
        Me.btnDeleteSecurity.Name = "btnDeleteSecurity"
        Me.btnDeleteSecurity.Size = New System.Drawing.Size(24, 23)
        Me.btnDeleteSecurity.TabIndex = 24
        Me.btnDeleteSecurity.ToolTip = "Delete Security Symbol Change"
        '
        'fSecurityChanges
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.SimpleButton1
        Me.ClientSize = New System.Drawing.Size(495, 392)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "fSecurityChanges"
        Me.ShowIcon = False
        Me.Text = "Security Symbol Changes"
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblSecurityChangesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsSecurityChanges, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents gv As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DsSecurityChanges As QUAMENO.dsSecurityChanges
    Friend WithEvents TblSecurityChangesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblSecurityChangesTableAdapter As QUAMENO.dsSecurityChangesTableAdapters.tblSecurityChangesTableAdapter
    Friend WithEvents colChangeID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colChangeDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collnkSID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colExSymbol As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNewSymbol As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents imageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnDeleteSecurity As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
End Class
