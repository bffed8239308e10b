<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fAlerts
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fAlerts))
        Me.grd = New DevExpress.XtraGrid.GridControl
        Me.TblMessageBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsMessage = New QUAMENO.dsMessage
        Me.gv = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colMsgID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMsg = New DevExpress.XtraGrid.Columns.GridColumn
        Me.repMsg = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
        Me.colMOk = New DevExpress.XtraGrid.Columns.GridColumn
        Me.repOk = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.colMDate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.TblMessageTableAdapter = New QUAMENO.dsMessageTableAdapters.tblMessageTableAdapter
        Me.imageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton
        Me.btnDeleteSecurity = New DevExpress.XtraEditors.SimpleButton
        Me.btnMarkAll = New DevExpress.XtraEditors.SimpleButton
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblMessageBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repMsg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repOk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grd
        '
        Me.grd.DataSource = Me.TblMessageBindingSource
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.Location = New System.Drawing.Point(0, 32)
        Me.grd.MainView = Me.gv
        Me.grd.Name = "grd"
        Me.grd.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repOk, Me.repMsg})
        Me.grd.Size = New System.Drawing.Size(502, 453)
        Me.grd.TabIndex = 0
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gv})
        '
        'TblMessageBindingSource
        '
        Me.TblMessageBindingSource.DataMember = "tblMessage"
        Me.TblMessageBindingSource.DataSource = Me.DsMessage
        '
        'DsMessage
        '
        Me.DsMessage.DataSetName = "dsMessage"
        Me.DsMessage.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'gv
        '
        Me.gv.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colMsgID, Me.colMsg, Me.colMOk, Me.colMDate})
        Me.gv.GridControl = Me.grd
        Me.gv.Name = "gv"
        Me.gv.OptionsCustomization.AllowColumnMoving = False
        Me.gv.OptionsCustomization.AllowColumnResizing = False
        Me.gv.OptionsCustomization.AllowFilter = False
        Me.gv.OptionsCustomization.AllowGroup = False
        Me.gv.OptionsMenu.EnableColumnMenu = False
        Me.gv.OptionsView.ColumnAutoWidth = False
        Me.gv.OptionsView.RowAutoHeight = True
        Me.gv.OptionsView.ShowGroupPanel = False
        '
        'colMsgID
        '
        Me.colMsgID.FieldName = "MsgID"
        Me.colMsgID.Name = "colMsgID"
        '
        'colMsg
        '
        Me.colMsg.AppearanceHeader.Options.UseTextOptions = True
        Me.colMsg.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colMsg.Caption = "Alert Message"
        Me.colMsg.ColumnEdit = Me.repMsg
        Me.colMsg.FieldName = "Msg"
        Me.colMsg.Name = "colMsg"
        Me.colMsg.OptionsColumn.FixedWidth = True
        Me.colMsg.Visible = True
        Me.colMsg.VisibleIndex = 0
        Me.colMsg.Width = 250
        '
        'repMsg
        '
        Me.repMsg.LinesCount = 3
        Me.repMsg.Name = "repMsg"
        '
        'colMOk
        '
        Me.colMOk.AppearanceHeader.Options.UseTextOptions = True
        Me.colMOk.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colMOk.Caption = "Read"
        Me.colMOk.ColumnEdit = Me.repOk
        Me.colMOk.FieldName = "MOk"
        Me.colMOk.Name = "colMOk"
        Me.colMOk.OptionsColumn.FixedWidth = True
        Me.colMOk.Visible = True
        Me.colMOk.VisibleIndex = 1
        Me.colMOk.Width = 60
        '
        'repOk
        '
        Me.repOk.AutoHeight = False
        Me.repOk.Name = "repOk"
        Me.repOk.ValueGrayed = False
        '
        'colMDate
        '
        Me.colMDate.AppearanceHeader.Options.UseTextOptions = True
        Me.colMDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colMDate.Caption = "Alert Time"
        Me.colMDate.DisplayFormat.FormatString = "dd-MM-yyyy HH:mm"
        Me.colMDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colMDate.FieldName = "MDate"
        Me.colMDate.Name = "colMDate"
        Me.colMDate.OptionsColumn.FixedWidth = True
        Me.colMDate.Visible = True
        Me.colMDate.VisibleIndex = 2
        Me.colMDate.Width = 100
        '
        'SimpleButton1
        '
        Me.SimpleButton1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SimpleButton1.Location = New System.Drawing.Point(218, 149)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton1.TabIndex = 1
        Me.SimpleButton1.TabStop = False
        Me.SimpleButton1.Text = "SimpleButton1"
        '
        'TblMessageTableAdapter
        '
        Me.TblMessageTableAdapter.ClearBeforeFill = True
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
        Me.GroupControl1.Controls.Add(Me.btnMarkAll)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.ShowCaption = False
        Me.GroupControl1.Size = New System.Drawing.Size(502, 32)
        Me.GroupControl1.TabIndex = 2
        Me.GroupControl1.Text = "GroupControl1"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton2.Image = Global.QUAMENO.My.Resources.Resources._1346825082_trash_can_delete
        Me.SimpleButton2.Location = New System.Drawing.Point(42, 5)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(24, 23)
        Me.SimpleButton2.TabIndex = 27
        Me.SimpleButton2.ToolTip = "Delete All Alerts"
        '
        'btnDeleteSecurity
        '
        Me.btnDeleteSecurity.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDeleteSecurity.Image = Global.QUAMENO.My.Resources.Resources._1322679936_list_remove
        Me.btnDeleteSecurity.Location = New System.Drawing.Point(12, 5)
        Me.btnDeleteSecurity.Name = "btnDeleteSecurity"
        Me.btnDeleteSecurity.Size = New System.Drawing.Size(24, 23)
        Me.btnDeleteSecurity.TabIndex = 26
        Me.btnDeleteSecurity.ToolTip = "Delete Alert"
        '
        'btnMarkAll
        '
        Me.btnMarkAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMarkAll.Image = Global.QUAMENO.My.Resources.Resources._1310043179_button_ok1
        Me.btnMarkAll.Location = New System.Drawing.Point(72, 5)
        Me.btnMarkAll.Name = "btnMarkAll"
        Me.btnMarkAll.Size = New System.Drawing.Size(24, 23)
        Me.btnMarkAll.TabIndex = 0
        Me.btnMarkAll.ToolTipTitle = "Mark All as Read"
        '
        'fAlerts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.SimpleButton1
        Me.ClientSize = New System.Drawing.Size(502, 485)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "fAlerts"
        Me.ShowIcon = False
        Me.Text = "System Alerts"
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblMessageBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repMsg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repOk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents gv As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DsMessage As QUAMENO.dsMessage
    Friend WithEvents TblMessageBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TblMessageTableAdapter As QUAMENO.dsMessageTableAdapters.tblMessageTableAdapter
    Friend WithEvents colMsgID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMsg As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMOk As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repOk As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents imageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents repMsg As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnMarkAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDeleteSecurity As DevExpress.XtraEditors.SimpleButton
End Class
