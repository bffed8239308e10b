' Saves, validates and deletes transaction rows edited in gv, and builds the form's toolbar,
' layout menu and export handlers. gv_ValidateRow sets the shared xValid flag, and gv_RowUpdated
' and the navigator's EndEdit branch read it before writing DsTransaction through the table
' adapter. After a row update, a missing OrderNo is numbered within its day. If CalculateON is
' set, balances are recalculated and the table is refilled for the selected portfolio, or for all
' portfolios when the selector reads ALL, with the scroll position and focus put back. Saved grid
' layouts live in sysGrdLyt, keyed by this form's and grid's names; the last chosen layout id is
' kept in SelLayout for the Default command.
Imports DevExpress.XtraEditors
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraBars

Partial Public Class fTransaction
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Runs once a row edit is committed. It relies on gv_ValidateRow having just set xValid for
    ''' this row. When xValid is false nothing is written, but the fPosition warning below is still
    ''' shown.
    ''' </summary>
    Private Sub gv_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles gv.RowUpdated
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Forces pending editor validation so that xValid reflects the current values before
            ' it is read.
            Me.Validate()
            If xValid Then
                ' The committed row's XRate is copied to xSelCurParity here, before the refill
                ' below can move the focus to another row.
                xSelCurParity = cDecX(gv.GetFocusedRowCellValue(colXRate))
                TblTransactionBindingSource.EndEdit()
                TblTransactionTableAdapter.Update(DsTransaction)
                'this line added for datarow validation to affect the tblTransaction records updated in another form other than fPosition
                DsTransaction.AcceptChanges()
                ' The scroll position and the focused handle are captured now so that both can be
                ' put back after the table is refilled further down.
                Dim xTopRowVisibleIndex As Integer = gv.TopRowIndex
                Dim xFocusedRowHandle As Integer = gv.FocusedRowHandle
                Dim xNewItemRow As Boolean = False
                ' A new-item row is kept as a flag rather than a handle, so focus returns to a
                ' fresh empty new row for the next entry.
                If gv.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                    xNewItemRow = True
                End If
                ' A row without an OrderNo gets one more than the highest OrderNo already on the
                ' same day, matched on the first ten characters of tDate. If that day's highest is
                ' 4, the row gets 5. An empty DMax result leaves xOrderNo at 0, so the first row
                ' of a day gets 1.
                If IsDBNull(e.Row("OrderNo")) Then
                    Dim xDate As Date = e.Row("tDate")
                    Dim xOrderNo As Integer = 0
                    Dim xMax = DMax("OrderNo", "tblTransaction", "substr(tDate,1,10)='" + xDate.ToString("yyyy-MM-dd") + "'")
                    If Not xMax = "" Then
                        xOrderNo = Convert.ToInt32(xMax)
                    End If
                    ' The number is written straight to the database by TID, so the in-memory row
                    ' keeps its null OrderNo until the table is refilled, and that only happens
                    ' when CalculateON is set.
                    ExecSql("UPDATE TBLTRANSACTION SET ORDERNO=" + Convert.ToString(xOrderNo + 1) + " WHERE TID=" + Convert.ToString(e.Row("TID")))
                End If
                If CalculateON Then
                    CalculateBalances(0, 0, True)
                    ' The reload scope follows the portfolio selector: the text ALL reloads every
                    ' transaction, any other value reloads only the rows of the selected portfolio
                    ' id.
                    If Not lnkPFID.Text.Equals("ALL") Then
                        TblTransactionTableAdapter.FillByPFID(DsTransaction.tblTransaction, lnkPFID.EditValue)
                    Else
                        TblTransactionTableAdapter.Fill(DsTransaction.tblTransaction)
                    End If
                    If xNewItemRow Then
                        gv.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle
                    Else
                        gv.TopRowIndex = xTopRowVisibleIndex
                        gv.FocusedRowHandle = xFocusedRowHandle
                    End If
                End If
            End If
            If isLoaded("fPosition") Then 'the warning icon is shown on the form after an update
                fPosition.btnWarn.Visible = True
            End If
        Catch err As Exception
            ' Errors from the save, the OrderNo update or the reload are shown in a message rather
            ' than rethrown, so the grid stays in whatever state had been reached.
            Me.Cursor = Cursors.Default
            SwMsgC("Error occured!" & vbCrLf & err.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Stops the grid from showing its own invalid-row prompt. The column errors and messages set
    ''' in gv_ValidateRow are the feedback the user sees, and the row stays invalid until corrected.
    ''' </summary>
    Private Sub gv_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles gv.InvalidRowException
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Sets the shared xValid flag and copies it to e.Valid. Every required-field check runs even
    ''' after an earlier one fails, so all missing fields are flagged at once. The security-type
    ''' check is the only one that exits early.
    ''' </summary>
    Private Sub gv_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles gv.ValidateRow
        xValid = True

        If Not SwGCC("lnkPFID", "Portfolio", sender, e, 999) Then xValid = False
        If Not SwGCC("lnkActionID", "Action", sender, e, 999) Then xValid = False
        If Not SwGCC("lnkStatusID", "Status", sender, e, 999) Then xValid = False
        If Not SwGCC("TDate", "Date", sender, e, 999) Then xValid = False
        Dim xlnkActionID As Long = cIntX(gv.GetRowCellValue(e.RowHandle, "lnkActionID"))
        ' A symbol is required for every action except action ids 3 and 4.
        If xlnkActionID <> 3 And xlnkActionID <> 4 Then
            If Not SwGCC("lnkSID", "Symbol", sender, e, 999) Then xValid = False
        End If

        ' For action ids 22 and 23, the security's type is looked up. If that type's Asset value
        ' is true, the row is rejected at once with a message and the remaining checks are
        ' skipped.
        If xlnkActionID = 22 Or xlnkActionID = 23 Then
            Dim xlnkTypeID As Long
            xlnkTypeID = Dlookup("lnkTypeID", "tblSecurity", "SID=" & gv.GetRowCellValue(e.RowHandle, collnkSID))
            If ExecSqlScalar("Select Asset from tblSecurityTypes where ID=" & xlnkTypeID) Then
                xValid = False : SwMsgE("Wrong Security Type!Change selection!") : e.Valid = xValid : Exit Sub
            End If
        End If

        If Not SwGCC("Amount", "Amount", sender, e, 999) Then xValid = False
        If Not SwGCC("lnkCurID", "Currency", sender, e, 999) Then xValid = False
        If Not SwGCC("XRate", "X-Rate", sender, e, 999) Then xValid = False
        ' A rate that converts to zero fails even when the field is filled. The column error names
        ' the expected direction, portfolio currency over base currency, using the texts of tPFCur
        ' and tBaseCur.
        If cDecX(e.Row.Item("XRate")) = 0 Then
            xValid = False
            Dim view As ColumnView = sender
            view.SetColumnError(colXRate, "Please enter X-Rate as " + tPFCur.Text + "/" + tBaseCur.Text + " !")
        End If
        e.Valid = xValid
    End Sub

    Private Sub grd_EmbeddedNavigator_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles grd.EmbeddedNavigator.ButtonClick
        Select Case e.Button.ButtonType
            Case DevExpress.XtraEditors.NavigatorButtonType.EndEdit
                ' Post the edited value to the server and check whether it's done successfully.
                e.Handled = True
                ' Unlike gv_RowUpdated, this path saves without numbering OrderNo, recalculating
                ' balances or refilling the table.
                Me.Validate()
                If xValid Then
                    TblTransactionBindingSource.EndEdit()
                    TblTransactionTableAdapter.Update(DsTransaction)
                    'enable fPosition warning after insert from section2
                    If isLoaded("fPosition") = True Then
                        fPosition.btnWarn.Visible = True
                    End If
                End If
            Case DevExpress.XtraEditors.NavigatorButtonType.Remove
                ' The default button is No. On Yes, the database row is deleted by TID and the row
                ' is taken out of the table here, so the navigator's own remove is skipped.
                If DevExpress.XtraEditors.XtraMessageBox.Show("Confirm Delete?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    ' TID is taken from the binding source's current row, so the row deleted is
                    ' the one at the binding position.
                    Dim xTransactionID As Integer = TblTransactionBindingSource.Current("TID")
                    TblTransactionTableAdapter.DeleteQuery(xTransactionID)
                    ' Removing the DataRow outright, instead of marking it deleted, leaves nothing
                    ' pending for a later adapter Update, because the database row was already
                    ' deleted by DeleteQuery.
                    DsTransaction.tblTransaction.Rows.Remove(CType(TblTransactionBindingSource.Current, DataRowView).Row)
                    e.Handled = True
                    'enable fPosition warning after insert from section2
                    If isLoaded("fPosition") = True Then
                        fPosition.btnWarn.Visible = True
                    End If
                Else
                    ' Marking a cancelled click as handled keeps the navigator from removing the
                    ' row on its own.
                    e.Handled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Reloads by replaying the portfolio selector's change handler with a third argument of 1,
    ''' then calls GridClmnData. Any exception is swallowed and only the cursor is reset.
    ''' </summary>
    Sub DataRefresh()
        Try
            Me.Cursor = Cursors.WaitCursor
            lnkPFID_EditValueChanged(Nothing, Nothing, 1)
            GridClmnData()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#Region "Menus"



    ''' <summary>
    ''' Builds a fixed top toolbar on BarManager1. Each button gets an id from GetNewItemId and is
    ''' registered in BarManager1.Items before it is placed on the bar or submenu. The ImageIndex
    ''' values refer to imageCollection1.
    ''' </summary>
    Private Sub SwMenu()

        'necessary initial settings
        BarManager1.Images = imageCollection1
        BarManager1.AllowCustomization = False
        BarManager1.AllowShowToolbarsPopup = False

        'create the bar, even though DevExpress control generates standart bar, 
        'it remains hidden in runtime if the user doesn't right-click somewhere
        'we have to create a bar to see our menu items

        Dim bar1 As New Bar(BarManager1)

        'necessary initial settings for our newly created bar
        bar1.DockStyle = BarDockStyle.Top
        bar1.Visible = True

        bar1.DockStyle = BarDockStyle.Top

        ' Customization is switched off at both the manager and the bar level, so users cannot
        ' delete, rename, collapse or rearrange these items.
        bar1.OptionsBar.AllowQuickCustomization = False
        bar1.OptionsBar.AllowDelete = False
        bar1.OptionsBar.AllowRename = False

        bar1.OptionsBar.AllowCollapse = False
        bar1.OptionsBar.DisableCustomization = True


        Dim NR As BarItem
        NR = New BarButtonItem
        NR.Id = BarManager1.GetNewItemId()
        BarManager1.Items.Add(NR)
        bar1.AddItem(NR)
        NR.Caption = "New Transaction"
        NR.ImageIndex = 5
        NR.PaintStyle = BarItemPaintStyle.CaptionGlyph
        AddHandler NR.ItemClick, AddressOf NR_Click

        Dim DEL As BarItem
        DEL = New BarButtonItem
        DEL.Id = BarManager1.GetNewItemId()
        BarManager1.Items.Add(DEL)
        bar1.AddItem(DEL)
        DEL.Caption = "Delete Transaction"
        DEL.ImageIndex = 3
        DEL.PaintStyle = BarItemPaintStyle.CaptionGlyph
        AddHandler DEL.ItemClick, AddressOf DEL_Click


        ' The Export submenu is placed on the bar directly, while each format button inside it is
        ' registered with BarManager1 first.
        Dim SubExp As New BarSubItem()
        SubExp.Caption = "Export"
        SubExp.ImageIndex = 19
        SubExp.PaintStyle = BarItemPaintStyle.CaptionGlyph
        bar1.AddItem(SubExp)

        Dim xlsExportItem As BarItem
        xlsExportItem = New BarButtonItem()
        xlsExportItem.Id = BarManager1.GetNewItemId()
        BarManager1.Items.Add(xlsExportItem)

        SubExp.AddItem(xlsExportItem)
        xlsExportItem.Caption = "XLS"
        xlsExportItem.ImageIndex = 12
        xlsExportItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
        AddHandler xlsExportItem.ItemClick, AddressOf OnXLSClick

        Dim pdfExportItem As BarItem
        pdfExportItem = New BarButtonItem()
        pdfExportItem.Id = BarManager1.GetNewItemId()
        BarManager1.Items.Add(pdfExportItem)
        SubExp.AddItem(pdfExportItem)
        pdfExportItem.Caption = "PDF"
        pdfExportItem.ImageIndex = 13
        pdfExportItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
        AddHandler pdfExportItem.ItemClick, AddressOf OnPDFClick

        Dim rtfExportItem As BarItem
        rtfExportItem = New BarButtonItem()
        rtfExportItem.Id = BarManager1.GetNewItemId()
        BarManager1.Items.Add(rtfExportItem)
        SubExp.AddItem(rtfExportItem)
        rtfExportItem.Caption = "RTF"
        rtfExportItem.ImageIndex = 17
        rtfExportItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
        AddHandler rtfExportItem.ItemClick, AddressOf OnRTFClick

        Dim htmlExportItem As BarItem
        htmlExportItem = New BarButtonItem()
        htmlExportItem.Id = BarManager1.GetNewItemId()
        BarManager1.Items.Add(htmlExportItem)
        SubExp.AddItem(htmlExportItem)
        htmlExportItem.Caption = "HTML"
        htmlExportItem.ImageIndex = 14
        htmlExportItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
        AddHandler htmlExportItem.ItemClick, AddressOf OnHTMLClick

        Dim txtExportItem As BarItem
        txtExportItem = New BarButtonItem()
        txtExportItem.Id = BarManager1.GetNewItemId()
        BarManager1.Items.Add(txtExportItem)
        SubExp.AddItem(txtExportItem)
        txtExportItem.Caption = "TXT"
        txtExportItem.ImageIndex = 18
        txtExportItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
        AddHandler txtExportItem.ItemClick, AddressOf OnTXTClick


    End Sub

    ''' <summary>
    ''' Appends four layout commands and then one button per saved layout to the shared
    ''' fMain.mnuLayout menu. Saved layouts are the sysGrdLyt rows for this form's and grid's names,
    ''' ordered by label, and each button's Tag holds the GLID that GrdLayout loads. Items are only
    ''' added here; GrdLayoutAdd calls MasterMenuUpdate(True) before calling this again.
    ''' </summary>
    Private Sub MasterMenu()

        Dim mItemDef As BarItem
        Dim mItemSaveAs As BarItem
        Dim mItemLayoutDefault As BarItem
        Dim mItemDelete As BarItem

        With fMain.mnuLayout
            mItemDef = New BarButtonItem()
            .AddItem(mItemDef)
            mItemDef.Caption = "Reset"
            AddHandler mItemDef.ItemClick, AddressOf GrdLayoutDef

            mItemLayoutDefault = New BarButtonItem()
            .AddItem(mItemLayoutDefault)
            mItemLayoutDefault.Caption = "Default"
            mItemLayoutDefault.ImageIndex = 52
            AddHandler mItemLayoutDefault.ItemClick, AddressOf GrdLayoutDefault

            mItemSaveAs = New BarButtonItem()
            .AddItem(mItemSaveAs)
            mItemSaveAs.Caption = "Save as"
            mItemSaveAs.ImageIndex = 50
            AddHandler mItemSaveAs.ItemClick, AddressOf GrdLayoutAdd

            mItemDelete = New BarButtonItem()
            .AddItem(mItemDelete)
            mItemDelete.Caption = "Delete"
            AddHandler mItemDelete.ItemClick, AddressOf GrdLayoutDel
        End With

        Dim xSql As String
        Dim dt As DataTable
        Dim FirstLayout As Boolean = True
        xSql = "SELECT UserLabel,GLID FROM sysGrdLyt WHERE Frm='" + Me.Name + "' and Grd='" + grd.Name + "' order by UserLabel"
        dt = ExecSqlDT(xSql)
        If dt.Rows.Count > 0 Then
            Dim mItem As BarItem
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim dr As DataRow = dt.Rows(i)
                mItem = New BarButtonItem()

                ' Only the first saved layout starts a new group, which separates the saved list
                ' from the commands above it.
                If FirstLayout Then
                    fMain.mnuLayout.AddItem(mItem).BeginGroup = True
                    FirstLayout = False
                Else
                    fMain.mnuLayout.AddItem(mItem)
                End If

                mItem.Caption = dr.Item(0)
                mItem.Tag = dr.Item(1)
                AddHandler mItem.ItemClick, AddressOf GrdLayout

            Next
        End If
        dt.Dispose()
    End Sub

    ''' <summary>
    ''' Deletion is done inside the fGrdLyt dialog, scoped to this form and grid through pFrm and
    ''' pGrd. The layout menu is not rebuilt here afterwards.
    ''' </summary>
    Private Sub GrdLayoutDel(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim xform = New fGrdLyt
        xform.pFrm = Me.Name
        xform.pGrd = grd.Name
        xform.ShowDialog()
        xform.Dispose()
    End Sub


    ''' <summary>
    ''' Reset restores the layout kept in xLayoutString by encoding it as UTF-8 into a memory
    ''' stream. If that string is empty the stream length is 0 and the current layout is left as it
    ''' is.
    ''' </summary>
    Private Sub GrdLayoutDef(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim enc = New System.Text.UTF8Encoding()
        Dim barr As Byte() = enc.GetBytes(Me.xLayoutString)
        Dim ms = New System.IO.MemoryStream(barr)
        ms.Position = 0

        If ms.Length > 0 Then
            gv.RestoreLayoutFromStream(ms)
        End If
        ms.Close()
        ms = Nothing
    End Sub

    ''' <summary>
    ''' Marks the layout id in SelLayout as the default for this form and grid. A SelLayout of empty
    ''' or "0" means no layout has been chosen. The overwrite prompt appears only when a different
    ''' layout of this form and grid already has Def=1.
    ''' </summary>
    Private Sub GrdLayoutDefault(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If SelLayout.Equals("") Or SelLayout.Equals("0") Then
                SwMsgE("Selected Layout not found!")
                Exit Sub
            End If
            If XtraMessageBox.Show("Layout will be set as default.Continue?", xAppTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
            If Dcount("*", "sysGrdLyt", "GLID<>" & SelLayout & " and Frm='" & Me.Name & "' and Grd='" & grd.Name & "' and Def=1") > 0 Then
                If XtraMessageBox.Show("Default layout already set!Overwrite?", xAppTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then Exit Sub
            End If
            ' Both statements go in one call. Clearing Def on all of this form's and grid's
            ' layouts first keeps the previous default from staying set alongside the new one.
            Dim xSql As String = "Update sysGrdLyt set Def=0 where Frm='" & Me.Name & "' and Grd='" & grd.Name & "';Update sysGrdLyt set Def=1 where GLID=" & SelLayout
            ExecSql(xSql)
            SwMsgI("Layout set as default!")
        Catch ex As Exception
            SwHata(ex)
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Saves the current gv layout under a typed name, replacing any same-named layout of this form
    ''' and grid. It then selects the new layout and rebuilds the layout menu.
    ''' </summary>
    Private Sub GrdLayoutAdd(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If MsgBox("Save Grid Layout?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.No Then Exit Sub
        Dim UserLabel
        Dim xSql As String
        Do
            ' An empty name asks whether to retry; this includes Cancel, because InputBox returns
            ' an empty string then. Answering No leaves without saving.
            UserLabel = InputBox("Please type a layout name", "")
            If Len(UserLabel) = 0 Then
                If MsgBox("No layout name entered.Retry?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
                Continue Do
            End If
            Exit Do
        Loop
        ' Single quotes are doubled only for the SQL literals, so it's becomes it''s.
        ' SwSaveGridLayout still receives the label as typed.
        Dim xUserLabelSql As String = Replace(UserLabel, "'", "''")
        If Dcount("GLID", "sysGrdLyt", "Frm='" & Me.Name & "' and Grd='" & grd.Name & "' and UserLabel='" & xUserLabelSql & "'") > 0 Then
            If XtraMessageBox.Show("The layout name already defined!Overwrite?", xAppTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.No Then Exit Sub
            ' The old same-named row is deleted before saving, so the GLID read back afterwards
            ' belongs to the row written by SwSaveGridLayout.
            xSql = "Delete from sysGrdLyt where Frm='" & Me.Name & "' and Grd='" & grd.Name & "' and UserLabel='" & xUserLabelSql & "'"
            ExecSql(xSql)
        End If
        SwSaveGridLayout(grd, gv, UserLabel)
        ' SelLayout holds the id as text, in the same form GrdLayoutDefault checks against empty
        ' and "0".
        SelLayout = cIntX(ExecSqlScalar("Select GLID from sysGrdLyt where Frm='" & Me.Name & "' and Grd='" & grd.Name & "' and UserLabel='" & xUserLabelSql & "'")).ToString
        MasterMenuUpdate(True)
        MasterMenu()
    End Sub


    Private Sub GrdLayout(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Tag carries the GLID set in MasterMenu. Loading a layout also makes it SelLayout, so
        ' Default acts on the layout loaded last.
        If Not e.Item.Tag.ToString = "" Then
            SwLoadGridLayoutByID(gv, e.Item.Tag)
            SelLayout = e.Item.Tag
        End If
    End Sub


    ''' <summary>
    ''' Also called from btnAppendSecurity with Nothing for both arguments, so it must not use
    ''' sender or e. It needs a portfolio in lnkPFID; the new row is then focused on its portfolio
    ''' column.
    ''' </summary>
    Public Sub NR_Click(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If lnkPFID.Text.Equals("") Then SwMsgE("Please Select Portfolio!") : Exit Sub
            gv.AddNewRow()
            SetFocusToNewItemRow(grd, gv, collnkPFID)
        Catch err As Exception
            SwHata(err)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Also reached from btnDeleteSecurity. Deletes the focused row through gv and saves at once.
    ''' Balances for that row's portfolio and security are recalculated when CalculateON is set, and
    ''' the table is refilled in every case.
    ''' </summary>
    Public Sub DEL_Click(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        'DELETION of Rows should be more rapid. Orders row deleted instantly like this
        Try
            If lnkPFID.Text.Equals("") Then SwMsgE("Please Select Portfolio!") : Exit Sub
            ' The auto-filter row and the new-item row hold no stored transaction to delete.
            If gv.FocusedRowHandle = GridControl.AutoFilterRowHandle Then
                SwMsgE("Filter Row")
                Exit Sub
            End If
            If gv.FocusedRowHandle = GridControl.NewItemRowHandle Then
                SwMsgE("New Item Row")
                Exit Sub
            End If
            If XtraMessageBox.Show("Confirm Delete?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' The portfolio and security ids are read before DeleteRow, because the row's
                ' values can no longer be read from the view once it is gone.
                Dim xPortfolioID As Long = cIntX(gv.GetFocusedRowCellValue(collnkPFID))
                Dim xSecurityID As Long = cIntX(gv.GetFocusedRowCellValue(collnkSID))
                Dim xTopRowVisibleIndex As Integer = gv.TopRowIndex
                Dim xFocusedRowHandle As Integer = gv.FocusedRowHandle
                gv.DeleteRow(gv.FocusedRowHandle)
                Me.Validate()
                TblTransactionBindingSource.EndEdit()
                TblTransactionTableAdapter.Update(DsTransaction)
                'this line added for datarow validation to affect the tblTransaction records updated in another form other than fPosition
                DsTransaction.AcceptChanges()
                If CalculateON Then
                    CalculateBalances(xPortfolioID, xSecurityID, True)
                End If

                ' Unlike gv_RowUpdated, the refill here runs whether or not CalculateON is set.
                If Not lnkPFID.Text.Equals("ALL") Then
                    TblTransactionTableAdapter.FillByPFID(DsTransaction.tblTransaction, lnkPFID.EditValue)
                Else
                    TblTransactionTableAdapter.Fill(DsTransaction.tblTransaction)
                End If
                gv.TopRowIndex = xTopRowVisibleIndex
                ' The saved handle is restored as a number, so after the delete it focuses
                ' whichever row now sits in that position.
                gv.FocusedRowHandle = xFocusedRowHandle
                If isLoaded("fPosition") = True Then
                    fPosition.btnWarn.Visible = True
                End If
            End If
        Catch err As Exception
            SwHata(err)
            Exit Sub
        End Try
    End Sub
#End Region

    Private Sub btnAppendSecurity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAppendSecurity.Click
        Call NR_Click(Nothing, Nothing)
    End Sub
    Private Sub btnDeleteSecurity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteSecurity.Click
        Call DEL_Click(Nothing, Nothing)
    End Sub

#Region "ExportOnClick"

    ''' <summary>
    ''' Asks for a path with SwShowSaveFileDialog, writes what gv currently shows in that format,
    ''' and opens the file. An empty returned name skips both steps. The other export handlers
    ''' follow the same pattern.
    ''' </summary>
    Sub OnXLSClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim filter As String = "Microsoft Excel Document"
        Dim extension As String = "Microsoft Excel|*.xls"
        Dim fileName As String = SwShowSaveFileDialog(filter, extension)
        If fileName <> "" Then
            gv.ExportToXls(fileName)
            SwOpenFile(fileName)
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the XLS export, but writes the xlsx format.
    ''' </summary>
    Sub OnXLSXClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim filter As String = "Microsoft Excel Document"
        Dim extension As String = "Microsoft Excel|*.xlsx"
        Dim fileName As String = SwShowSaveFileDialog(filter, extension)
        If fileName <> "" Then
            gv.ExportToXlsx(fileName)
            SwOpenFile(fileName)
        End If
    End Sub
    Private Sub OnHTMLClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim filter As String = "HTML Document"
        Dim extension As String = "HTML Documents|*.html"
        Dim fileName As String = SwShowSaveFileDialog(filter, extension)
        If fileName <> "" Then
            gv.ExportToHtml(fileName)
            SwOpenFile(fileName)
        End If
    End Sub
    Private Sub OnRTFClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim filter As String = "RTF Document"
        Dim extension As String = "RTF Documents|*.rtf"
        Dim fileName As String = SwShowSaveFileDialog(filter, extension)
        If fileName <> "" Then
            gv.ExportToRtf(fileName)
            SwOpenFile(fileName)
        End If
    End Sub

#End Region 'OnClick Export

End Class
