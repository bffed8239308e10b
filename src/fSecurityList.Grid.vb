' Runs the securities list screen: it fills lookup combos for the grid's ID columns, opens the
' fSecurity dialog to add or edit a security, and deletes securities only when no tblTransaction
' row points to them. After every add, edit or delete, the grid is reloaded through
' SecurityFormRefresh, fTransaction is refreshed when it is open, and the previous scroll position
' and focused row are restored where possible. Cells are coloured from the alert token strings
' SecListAA and SecListAAS and from the sign of the change columns. It also builds a top toolbar
' with an export submenu, and adds saved-layout entries to the main form's layout menu backed by
' sysGrdLyt.
Imports QUAMENO.Business
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports System.IO

Partial Public Class fSecurityList
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the lookup editors for the grid's ID columns. Each SwGrdCmb call passes the grid
    ''' column index, the lookup query, the value field, the display field(s) and the caption(s).
    ''' </summary>
    Private Sub ComboData()
        ' Any repository item already registered under one of these names is removed first, so
        ' calling this again starts from an empty set of these items.
        Try
            If grd.RepositoryItems("Sw_grd_ID") IsNot Nothing Then grd.RepositoryItems.Remove(grd.RepositoryItems("Sw_grd_ID"))
            If grd.RepositoryItems("Sw_grd_SectorID") IsNot Nothing Then grd.RepositoryItems.Remove(grd.RepositoryItems("Sw_grd_SectorID"))
            If grd.RepositoryItems("Sw_grd_SizeID") IsNot Nothing Then grd.RepositoryItems.Remove(grd.RepositoryItems("Sw_grd_SizeID"))
            If grd.RepositoryItems("Sw_grd_StyleID") IsNot Nothing Then grd.RepositoryItems.Remove(grd.RepositoryItems("Sw_grd_StyleID"))
            If grd.RepositoryItems("Sw_grd_RegID") IsNot Nothing Then grd.RepositoryItems.Remove(grd.RepositoryItems("Sw_grd_RegID"))
            If grd.RepositoryItems("Sw_grd_SourceID") IsNot Nothing Then grd.RepositoryItems.Remove(grd.RepositoryItems("Sw_grd_SourceID"))
            If grd.RepositoryItems("Sw_grd_CurID") IsNot Nothing Then grd.RepositoryItems.Remove(grd.RepositoryItems("Sw_grd_CurID"))
            Call SwGrdCmb(grd, gv, 1, "Select ID,TypeName from tblSecurityTypes order by TypeName", "ID", "TypeName", "Type", False, "", "")
            Call SwGrdCmb(grd, gv, 2, "Select SectorID,SectorCode from tblSector order by SectorCode", "SectorID", "SectorCode", "Sector", False, "", "")
            Call SwGrdCmb(grd, gv, 3, "Select SizeID,Size from tblSize order by SizeID", "SizeID", "Size", "Size", False, "", "")
            Call SwGrdCmb(grd, gv, 4, "Select StyleID,Style from tblStyle order by Style", "StyleID", "Style", "Style", False, "", "")
            ' The region lookup shows two display fields, RegionCode and RegionName. Their
            ' captions are passed in the same comma-separated order.
            Call SwGrdCmb(grd, gv, 5, "Select RegID,RegionCode,RegionName from tblRegion order by RegionCode", "RegID", "RegionCode,RegionName", "Code,Name", False, "", "")
            ' Column indexes jump from 5 to 10 and 13. Each number must match the grid column that
            ' holds that ID.
            Call SwGrdCmb(grd, gv, 10, "Select SourceID,SourceName from tblSource order by SourceName", "SourceID", "SourceName", "Source", False, "", "")
            Call SwGrdCmb(grd, gv, 13, "Select CurID,Currency from vCurrency order by Currency", "CurID", "Currency", "Currency", False, "", "")
        Catch ex As Exception
            Call SwHata(ex)
        End Try
    End Sub

    Private Sub gv_DoubleClick(sender As Object, e As System.EventArgs) Handles gv.DoubleClick
        Try
            ' The new-item/filter row is excluded, so a double-click there never opens the dialog.
            ' Both operands of And are evaluated, which is harmless here because both are plain
            ' property reads.
            If gv.RowCount > 0 And Not gv.FocusedRowHandle = GridControl.NewItemRowHandle Then
                ' The handle is captured before the dialog, because SecurityFormRefresh reloads
                ' the rows and would otherwise lose the user's place.
                Dim FocRowHandle = gv.FocusedRowHandle
                ' The dialog edits the security whose SID is taken from the focused row. It is
                ' shown modally with fMain as its owner, so this method continues only after the
                ' dialog closes.
                fSecurity.pID = gv.GetFocusedRowCellValue(colSID)
                fSecurity.ShowDialog(fMain)
                If isLoaded("fTransaction") Then fTransaction.DataRefresh()
                SecurityFormRefresh()
                gv.FocusedRowHandle = FocRowHandle
                gv.SelectRow(FocRowHandle)
            End If
        Catch ex As Exception
            Call SwHata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Delete-key path. It removes the row through the grid view and saves with the table adapter,
    ''' whereas the toolbar and navigator paths call DeleteQuery by SID.
    ''' </summary>
    Private Sub gv_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles gv.KeyDown
        Dim gr As GridView = CType(sender, GridView)
        Dim sid As Long
        If e.KeyCode = Keys.Delete Then
            sid = gv.GetFocusedRowCellValue(colSID)
            ' Deletion is refused while any transaction still links to this SID (lnkSID).
            If Dcount("*", "tblTransaction", "lnkSID=" & sid) > 0 Then
                Call SwMsgE("You can't delete security.There are relational transactions.")
                Exit Sub
            End If
            ' MessageBoxDefaultButton.Button2 makes "No" the default answer, so pressing Enter
            ' does not delete.
            If XtraMessageBox.Show("Confirm Delete?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                                   MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' Order matters: the view marks the row deleted, EndEdit commits pending binding
                ' edits, Update sends the deletion to the database, and only then does
                ' AcceptChanges clear row states. Calling AcceptChanges before Update would
                ' discard the pending delete.
                gr.DeleteRow(gr.FocusedRowHandle)
                Validate()
                TblSecurityBindingSource.EndEdit()
                TblSecurityTableAdapter.Update(DsSecurity)
                DsSecurity.AcceptChanges()
                If isLoaded("fTransaction") Then fTransaction.DataRefresh()
            End If
            Exit Sub
        End If
    End Sub

    Private Sub gv_RowCellStyle(sender As System.Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gv.RowCellStyle
        Dim sid, aid As Int64
        Dim si As Integer
        Dim sas As String
        Try
            ' The new-item row is tinted light blue so it stands out from data rows.
            If e.RowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle Then e.Appearance.BackColor = Color.LightBlue

            sid = gv.GetRowCellValue(e.RowHandle, "SID")
            ' SecListAA holds tokens like "[sid]" for securities that have alerts. SecListAAS
            ' holds tokens like "[sid_alertid]", one per alert.
            If SecListAA.IndexOf("[" & sid & "]") > -1 Then
                ' A local copy is taken so the loop can strip tokens it has already checked
                ' without altering the shared string.
                sas = SecListAAS
                si = sas.IndexOf("[" & sid & "_")
                While si > -1
                    ' The alert id sits between "[sid_" and the next "]". Example: sid=42 and
                    ' sas="[42_7][42_9]". Here si=0, start=0+2+2=4, and the closing bracket is at
                    ' 5, so length 1 gives aid=7.
                    aid = sas.Substring(si + 2 + sid.ToString.Length, sas.IndexOf("]", si) - (si + 2 + sid.ToString.Length))
                    ' The cell turns red only if that alert targets this column's field name. The
                    ' loop stops at the first match. This query runs for each painted cell of a
                    ' security that has alert tokens.
                    If Dcount("*", "tblSecurityAlert", "AlertID=" & aid & " and XField='" & e.Column.FieldName & "'") > 0 Then
                        e.Appearance.BackColor = Color.Red
                        Exit While
                    End If
                    ' The checked token is removed so the next IndexOf finds the following alert.
                    ' With the example above, sas becomes "[42_9]" and the next pass reads aid=9.
                    ' The loop ends when no "[sid_" token is left.
                    sas = sas.Replace("[" & sid & "_" & aid & "]", "")
                    si = sas.IndexOf("[" & sid & "_")
                End While
            End If

            ' The change columns are coloured by the sign in their text: red when it contains "-",
            ' green when it contains "+". An empty value or an unsigned value keeps the default
            ' colour.
            If e.Column.FieldName = "Y_Change" Then
                If Not gv.GetRowCellValue(e.RowHandle, colY_Change).ToString.Equals("") Then
                    If gv.GetRowCellValue(e.RowHandle, colY_Change).ToString.IndexOf("-") > -1 Then
                        e.Appearance.ForeColor = Color.Red
                    ElseIf gv.GetRowCellValue(e.RowHandle, colY_Change).ToString.IndexOf("+") > -1 Then
                        e.Appearance.ForeColor = Color.Green
                    End If
                End If
            End If
            ' The same sign-based colouring is applied to the percentage change column.
            If e.Column.FieldName = "Y_ChangeP" Then
                If Not gv.GetRowCellValue(e.RowHandle, colY_ChangeP).ToString.Equals("") Then
                    If gv.GetRowCellValue(e.RowHandle, colY_ChangeP).ToString.IndexOf("-") > -1 Then
                        e.Appearance.ForeColor = Color.Red
                    ElseIf gv.GetRowCellValue(e.RowHandle, colY_ChangeP).ToString.IndexOf("+") > -1 Then
                        e.Appearance.ForeColor = Color.Green
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Only custom navigator buttons are handled, and they are told apart by their Tag, "NewSec" or
    ''' "DelSec". Standard navigator buttons fall through with their default behaviour.
    ''' </summary>
    Private Sub grd_EmbeddedNavigator_ButtonClick(sender As Object, e As NavigatorButtonClickEventArgs) Handles grd.EmbeddedNavigator.ButtonClick
        Dim xsid As Long
        Dim xPos As Integer
        Select Case e.Button.ButtonType
            Case NavigatorButtonType.Custom
                If e.Button.Tag = "NewSec" Then
                    ' pNR is set before ShowDialog so the dialog opens in new-record mode. No
                    ' owner form is passed here, unlike the double-click path.
                    fSecurity.pNR = True
                    fSecurity.ShowDialog()
                    SecurityFormRefresh()
                    If isLoaded("fTransaction") Then fTransaction.DataRefresh()

                ElseIf e.Button.Tag = "DelSec" Then
                    ' The filter/new-item row has no security behind it, so delete is rejected
                    ' there.
                    If gv.FocusedRowHandle = GridControl.NewItemRowHandle Then Call SwMsgE("Filter row!") : Exit Sub
                    xsid = gv.GetFocusedRowCellValue(colSID)
                    If Dcount("*", "tblTransaction", "lnkSID=" & xsid) > 0 Then
                        Call SwMsgE("You can't delete security.There are relational transactions.")
                        Exit Sub
                    End If
                    If XtraMessageBox.Show("Confirm Delete?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                                           MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                        ' The SID to delete comes from the binding source's current row, not from
                        ' the grid focus. The value is then stored in an Integer.
                        xPos = CType(TblSecurityBindingSource.Current, DataRowView)("SID")
                        ' DeleteQuery deletes by SID directly. AcceptChanges and
                        ' SecurityFormRefresh then bring the in-memory data back in line.
                        TblSecurityTableAdapter.DeleteQuery(xPos)
                        DsSecurity.AcceptChanges()
                        SecurityFormRefresh()
                        If isLoaded("fTransaction") Then fTransaction.DataRefresh()
                    End If
                End If
        End Select
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Public entry point for other forms to reload this list while keeping the focused row handle.
    ''' The wait cursor is reset in Finally whether or not the reload throws.
    ''' </summary>
    Public Sub DataRefresh()
        Dim FocRowHandle
        Try
            Cursor = Cursors.WaitCursor
            FocRowHandle = gv.FocusedRowHandle
            SecurityFormRefresh()
            gv.FocusedRowHandle = FocRowHandle
        Catch ex As Exception
            Cursor = Cursors.Default
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub SwMenu()
        ' Button ImageIndex values below index into imageCollection1 through the bar manager.
        BarManager1.Images = imageCollection1
        BarManager1.AllowCustomization = False
        BarManager1.AllowShowToolbarsPopup = False

        'create a new tool bar
        Dim secMenubar As New Bar(BarManager1)
        ' The toolbar is docked at the top with renaming, deleting, collapsing and quick
        ' customization all turned off, so users cannot alter it.
        secMenubar.DockStyle = BarDockStyle.Top
        secMenubar.Visible = True
        secMenubar.DockStyle = BarDockStyle.Top
        secMenubar.OptionsBar.AllowQuickCustomization = False
        secMenubar.OptionsBar.AllowDelete = False
        secMenubar.OptionsBar.AllowRename = False
        secMenubar.OptionsBar.AllowCollapse = False
        secMenubar.OptionsBar.DisableCustomization = True

        ' create button
        Dim barbtn_NewSec As BarItem = New DevExpress.XtraBars.BarButtonItem()
        ' Each button gets a fresh Id from the manager and is registered in BarManager1.Items
        ' before being placed on the bar.
        barbtn_NewSec.Id = BarManager1.GetNewItemId()
        BarManager1.Items.Add(barbtn_NewSec)
        secMenubar.AddItem(barbtn_NewSec)
        barbtn_NewSec.Caption = "New Security"
        barbtn_NewSec.ImageIndex = 5
        barbtn_NewSec.PaintStyle = BarItemPaintStyle.CaptionGlyph
        ' The toolbar buttons share their handlers with btnAppendSecurity and btnDeleteSecurity,
        ' so all these entry points behave the same.
        AddHandler barbtn_NewSec.ItemClick, AddressOf NR_Click

        Dim barbtn_DelSec As BarItem = New DevExpress.XtraBars.BarButtonItem()
        barbtn_DelSec.Id = BarManager1.GetNewItemId()
        BarManager1.Items.Add(barbtn_DelSec)
        secMenubar.AddItem(barbtn_DelSec)
        barbtn_DelSec.Caption = "Delete Security"
        barbtn_DelSec.ImageIndex = 3
        barbtn_DelSec.PaintStyle = BarItemPaintStyle.CaptionGlyph
        AddHandler barbtn_DelSec.ItemClick, AddressOf DEL_Click

        ' Export is a submenu. Its XLS, PDF, RTF, HTML and TXT items are added to it rather than
        ' to the bar, and each is wired to its own On...Click handler.
        Dim btn_exp As DevExpress.XtraBars.BarSubItem = New DevExpress.XtraBars.BarSubItem
        btn_exp.Caption = "Export"
        btn_exp.ImageIndex = 19
        btn_exp.PaintStyle = BarItemPaintStyle.CaptionGlyph
        secMenubar.AddItem(btn_exp)
        Dim barbtn_XLS As BarItem = New DevExpress.XtraBars.BarButtonItem()
        barbtn_XLS.Id = BarManager1.GetNewItemId()
        BarManager1.Items.Add(barbtn_XLS)
        btn_exp.AddItem(barbtn_XLS)
        barbtn_XLS.Caption = "XLS"
        barbtn_XLS.ImageIndex = 12
        barbtn_XLS.PaintStyle = BarItemPaintStyle.CaptionGlyph
        AddHandler barbtn_XLS.ItemClick, AddressOf OnXLSClick

        Dim barbtn_PDF As BarItem = New DevExpress.XtraBars.BarButtonItem()
        barbtn_PDF.Id = BarManager1.GetNewItemId()
        BarManager1.Items.Add(barbtn_PDF)
        btn_exp.AddItem(barbtn_PDF)
        barbtn_PDF.Caption = "PDF"
        barbtn_PDF.ImageIndex = 13
        barbtn_PDF.PaintStyle = BarItemPaintStyle.CaptionGlyph
        AddHandler barbtn_PDF.ItemClick, AddressOf OnPDFClick

        Dim barbtn_RTF As BarItem = New DevExpress.XtraBars.BarButtonItem()
        barbtn_RTF.Id = BarManager1.GetNewItemId()
        BarManager1.Items.Add(barbtn_RTF)
        btn_exp.AddItem(barbtn_RTF)
        barbtn_RTF.Caption = "RTF"
        barbtn_RTF.ImageIndex = 17
        barbtn_RTF.PaintStyle = BarItemPaintStyle.CaptionGlyph
        AddHandler barbtn_RTF.ItemClick, AddressOf OnRTFClick

        Dim barbtn_HTML As BarItem = New DevExpress.XtraBars.BarButtonItem()
        barbtn_HTML.Id = BarManager1.GetNewItemId()
        BarManager1.Items.Add(barbtn_HTML)
        btn_exp.AddItem(barbtn_HTML)
        barbtn_HTML.Caption = "HTML"
        barbtn_HTML.ImageIndex = 14
        barbtn_HTML.PaintStyle = BarItemPaintStyle.CaptionGlyph
        AddHandler barbtn_HTML.ItemClick, AddressOf OnHTMLClick

        Dim barbtn_TXT As BarItem = New DevExpress.XtraBars.BarButtonItem()
        barbtn_TXT.Id = BarManager1.GetNewItemId()
        BarManager1.Items.Add(barbtn_TXT)
        btn_exp.AddItem(barbtn_TXT)
        barbtn_TXT.Caption = "TXT"
        barbtn_TXT.ImageIndex = 18
        barbtn_TXT.PaintStyle = BarItemPaintStyle.CaptionGlyph
        AddHandler barbtn_TXT.ItemClick, AddressOf OnTXTClick
    End Sub

    ''' <summary>
    ''' Adds entries to the main form's mnuLayout submenu: Reset (GrdLayoutDef), Default
    ''' (GrdLayoutDefault), Save as (GrdLayoutAdd) and Delete (GrdLayoutDel). It then adds one entry
    ''' per saved layout. The two item variables are reused for successive items.
    ''' </summary>
    Private Sub MasterMenu()
        Dim GrdBarItem As DevExpress.XtraBars.BarItem,
            BarLayout As DevExpress.XtraBars.BarSubItem, GrdLayoutItemList As DevExpress.XtraBars.BarItem
        BarLayout = fMain.mnuLayout
        GrdBarItem = New DevExpress.XtraBars.BarButtonItem()
        BarLayout.AddItem(GrdBarItem)
        GrdBarItem.Caption = "Reset"
        AddHandler GrdBarItem.ItemClick, AddressOf GrdLayoutDef
        GrdLayoutItemList = New DevExpress.XtraBars.BarButtonItem()
        BarLayout.AddItem(GrdLayoutItemList)
        GrdLayoutItemList.Caption = "Default"
        GrdLayoutItemList.ImageIndex = 52
        AddHandler GrdLayoutItemList.ItemClick, AddressOf GrdLayoutDefault
        GrdBarItem = New DevExpress.XtraBars.BarButtonItem()
        BarLayout.AddItem(GrdBarItem)
        GrdBarItem.Caption = "Save as"
        GrdBarItem.ImageIndex = 50
        AddHandler GrdBarItem.ItemClick, AddressOf GrdLayoutAdd
        GrdLayoutItemList = New DevExpress.XtraBars.BarButtonItem()
        BarLayout.AddItem(GrdLayoutItemList)
        GrdLayoutItemList.Caption = "Delete"
        AddHandler GrdLayoutItemList.ItemClick, AddressOf GrdLayoutDel
        Dim dt As DataTable
        Dim sSQL As String
        Dim FillBarItems As Boolean = True
        Dim GrdLayoutItem As DevExpress.XtraBars.BarItem
        Dim dr As DataRow
        Dim m As Integer
        ' Saved layouts are keyed by this form's Name and the grid's Name and listed
        ' alphabetically by UserLabel.
        sSQL = "SELECT UserLabel,GLID FROM sysGrdLyt WHERE Frm='" & Me.Name & "' and Grd='" & grd.Name & "' order by UserLabel"
        dt = ExecSqlDT(sSQL)
        If dt.Rows.Count > 0 Then
            For m = 0 To dt.Rows.Count - 1
                dr = dt.Rows(m)
                GrdLayoutItem = New DevExpress.XtraBars.BarButtonItem()
                ' FillBarItems is true only on the first pass, so only the first saved layout
                ' starts a group. With layouts "A" and "B", a separator appears above "A" only.
                If FillBarItems Then
                    BarLayout.AddItem(GrdLayoutItem).BeginGroup = True
                    FillBarItems = False
                Else
                    BarLayout.AddItem(GrdLayoutItem)
                End If
                GrdLayoutItem.Caption = dr.Item(0)
                ' The GLID is kept in Tag so the shared GrdLayout handler can tell which saved
                ' layout was clicked.
                GrdLayoutItem.Tag = dr.Item(1)
                AddHandler GrdLayoutItem.ItemClick, AddressOf GrdLayout
            Next
        End If
        dt.Dispose()
    End Sub

    Public Sub NR_Click(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim FRH As Integer, FocRow As Integer
        Try
            ' xNewSymbol is cleared before the dialog, so a symbol left over from an earlier run
            ' cannot steer the focus afterwards.
            xNewSymbol = ""
            ' Top row index and focused handle are saved so the view can return to where the user
            ' was after the reload.
            FRH = gv.TopRowIndex
            FocRow = gv.FocusedRowHandle
            fSecurity.pNR = True
            Dim fSecurityResult As System.Windows.Forms.DialogResult = fSecurity.ShowDialog
            SecurityFormRefresh()
            ' A new row is focused only when the dialog did not end with Cancel and xNewSymbol was
            ' filled in while it was open. LocateByValue searches colSymbol starting from row 0.
            If Not fSecurityResult = DialogResult.Cancel And Not xNewSymbol.Equals("") Then
                gv.FocusedRowHandle = gv.LocateByValue(0, colSymbol, xNewSymbol)
            Else
                ' The old scroll position is restored only while the reloaded grid still has at
                ' least that many rows.
                If gv.RowCount >= FRH Then
                    gv.TopRowIndex = FRH
                    gv.FocusedRowHandle = FocRow
                    gv.SelectRow(FocRow)
                End If
            End If
            If isLoaded("fTransaction") Then fTransaction.DataRefresh()
        Catch ex As Exception
            SwMsgC("Error occured!" & vbCrLf & ex.Message)
        Finally
            ' Cleared again in Finally so the shared value never outlives this call, even after an
            ' error.
            xNewSymbol = ""
        End Try

    End Sub

    ''' <summary>
    ''' Toolbar and button delete path. It repeats the navigator DelSec checks, and also restores
    ''' the scroll position and focus after the reload.
    ''' </summary>
    Public Sub DEL_Click(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim FRH As Integer, FocRow As Integer
        Dim sid As Long
        Dim xPos As Integer
        Try
            ' The filter/new-item row is rejected before its SID is read.
            If gv.FocusedRowHandle = GridControl.NewItemRowHandle Then Call SwMsgE("Filter row!") : Exit Sub
            sid = gv.GetFocusedRowCellValue(colSID)
            If Dcount("*", "tblTransaction", "lnkSID=" & sid) > 0 Then
                Call SwMsgE("You can't delete security.There are relational transactions.")
                Exit Sub
            End If
            FRH = gv.TopRowIndex
            FocRow = gv.FocusedRowHandle
            If XtraMessageBox.Show("Confirm Delete?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                                   MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' As in the navigator path, the SID comes from TblSecurityBindingSource.Current
                ' and is passed to DeleteQuery.
                xPos = CType(TblSecurityBindingSource.Current, DataRowView)("SID")
                TblSecurityTableAdapter.DeleteQuery(xPos)
                DsSecurity.AcceptChanges()
                SecurityFormRefresh()
                ' After deletion the old top index is reapplied only if enough rows remain, so the
                ' view does not scroll past the end.
                If gv.RowCount >= FRH Then
                    gv.TopRowIndex = FRH
                    gv.FocusedRowHandle = FocRow
                    gv.SelectRow(FocRow)
                End If
            End If
        Catch ex As Exception
            SwMsgC("Error occured!" & vbCrLf & ex.Message)
        End Try
    End Sub

    Private Sub btnAppendSecurity_Click(sender As System.Object, e As System.EventArgs) Handles btnAppendSecurity.Click
        ' Neither sender nor e is used by NR_Click or DEL_Click, so Nothing is passed for both.
        Call NR_Click(Nothing, Nothing)
    End Sub

    Private Sub btnDeleteSecurity_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteSecurity.Click
        Call DEL_Click(Nothing, Nothing)
    End Sub

    Private Sub GrdLayoutDefault(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim sSQL As String
        Try
            ' SelLayout must name a saved layout. An empty value or "0" stops here.
            If SelLayout.Equals("") Or SelLayout.Equals("0") Then
                Call SwMsgE("Selected Layout not found!")
                Exit Sub
            End If
            If XtraMessageBox.Show("Layout will be set as default.Continue?", xAppTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
            ' Checks whether a different layout of this form and grid is already the default, and
            ' asks before replacing it.
            If Dcount("*", "sysGrdLyt", "GLID<>" & SelLayout & " and Frm='" & Me.Name & "' and Grd='" & grd.Name & "' and Def=1") > 0 Then
                If XtraMessageBox.Show("Default layout already set!Overwrite?", xAppTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then Exit Sub
            End If
            ' Both statements run as one batch. All of this form and grid's layouts are cleared
            ' first, then the selected GLID is set, which leaves at most one default. Reversing
            ' the order would clear the new default too.
            sSQL = "Update sysGrdLyt set Def=0 where Frm='" & Me.Name & "' and Grd='" & grd.Name & "';Update sysGrdLyt set Def=1 where GLID=" & SelLayout
            Call ExecSql(sSQL)
            SwMsgI("Layout set as default!")
            Exit Sub
        Catch ex As Exception
            Call SwHata(ex)
        End Try
    End Sub

    Private Sub GrdLayoutDel(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ' fGrdLyt receives this form's and grid's names. It is shown modally and disposed as soon
        ' as it closes.
        Dim xF = New fGrdLyt
        xF.pFrm = Me.Name
        xF.pGrd = grd.Name
        xF.ShowDialog()
        xF.Dispose()
    End Sub

    ''' <summary>
    ''' Reset handler. It restores the grid from the layout text held in xLayoutString.
    ''' </summary>
    Private Sub GrdLayoutDef(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim xyMem As MemoryStream
        Dim utf As New System.Text.UTF8Encoding()
        ' The layout string is turned into UTF-8 bytes and wrapped in a stream positioned at its
        ' start, as RestoreLayoutFromStream expects.
        Dim getByte As Byte() = utf.GetBytes(xLayoutString)
        xyMem = New MemoryStream(getByte)
        xyMem.Position = 0

        ' When xLayoutString yields no bytes, the grid layout is left unchanged.
        If xyMem.Length > 0 Then
            gv.RestoreLayoutFromStream(xyMem)
        End If
        xyMem.Close()
        xyMem = Nothing
    End Sub
End Class
