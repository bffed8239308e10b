' Lists portfolios from a typed dataset in an editable grid with a currency lookup and writes the
' user's changes back through the table adapter. Rows are checked for a name and currency and for
' a unique name. Deleting a portfolio also deletes its transactions. After each save or delete,
' any open transaction or import form is refreshed. The flag xValid carries the result of row
' validation to the save paths, and the main form's export buttons are wired to this grid only
' between Activated and Deactivate.
Imports QUAMENO.Business
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Public Class fPortFolio

    ''' <summary>
    ''' Result of the last gv_ValidateRow run; gv_RowUpdated and the navigator's EndEdit button
    ''' write to the database only while it is True. It starts False, so nothing is saved before a
    ''' row has been validated once.
    ''' </summary>
    Private xValid As Boolean

    ''' <summary>
    ''' The export buttons belong to the main form and are shared, so this form attaches its
    ''' handlers when it becomes active and Deactivate detaches them; without that pairing a click
    ''' would also export this grid while another form is active.
    ''' </summary>
    Private Sub fPortFolio_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            Cursor = Cursors.WaitCursor
            fMain.mnuExport.Visibility = BarItemVisibility.Always
            AddHandler fMain.bbiXLS.ItemClick, AddressOf OnXLSClick
            AddHandler fMain.bbixlsx.ItemClick, AddressOf OnXLSXClick
            AddHandler fMain.bbiPdf.ItemClick, AddressOf OnPDFClick
            AddHandler fMain.bbiHtml.ItemClick, AddressOf OnHTMLClick
            AddHandler fMain.bbiCSV.ItemClick, AddressOf OnCSVClick
        Catch ex As Exception
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' An edit still open in the grid is cancelled, not committed, when the form loses focus, so a
    ''' half-typed row is dropped rather than saved. Any error here is ignored.
    ''' </summary>
    Private Sub fPortFolio_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        Try
            If gv.IsEditing Then
                If Not gv.ActiveEditor Is Nothing Then gv.ActiveEditor.Hide()
                gv.CancelUpdateCurrentRow()
            End If


            fMain.mnuExport.Visibility = BarItemVisibility.Never
            RemoveHandler fMain.bbiXLS.ItemClick, AddressOf OnXLSClick
            RemoveHandler fMain.bbixlsx.ItemClick, AddressOf OnXLSXClick
            RemoveHandler fMain.bbiPdf.ItemClick, AddressOf OnPDFClick
            RemoveHandler fMain.bbiHtml.ItemClick, AddressOf OnHTMLClick
            RemoveHandler fMain.bbiCSV.ItemClick, AddressOf OnCSVClick
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' The table is filled before the grid is formatted and given its lookup, so the lookup binds
    ''' over loaded rows; column 2 gets a currency list keyed by CurID that shows Currency and
    ''' Description.
    ''' </summary>
    Private Sub fPortFolio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            TblPortFolioTableAdapter.Fill(DsPortfolio.tblPortFolio)
            SwFormatGrid(grd, gv, imageCollection1, QUAMENO_isDemo)
            SetFocusToNewItemRow(grd, gv, colPortfolio)
            SwGrdCmb(grd, gv, 2, "Select CurID,Currency,Description from vCurrency order by Currency", "CurID", "Currency,Description", "Currency,Description", False, "", "")
        Catch ex As Exception
            SwHata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Delete key path: confirm, refuse rows with DefSys = 1, warn again when transactions
    ''' reference the portfolio, then remove the grid row, delete its transactions by SQL, and push
    ''' the deleted row through the adapter.
    ''' </summary>
    Private Sub gv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gv.KeyDown
        Dim xgv As DevExpress.XtraGrid.Views.Grid.GridView
        xgv = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim s As String
        Dim xPortFolioID As Long
        If e.KeyCode = Keys.Delete Then
            If Not gv.OptionsBehavior.Editable Then Exit Sub
            If XtraMessageBox.Show("Confirm Delete?", "", _
                   MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                   MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                If gv.GetFocusedRowCellValue("DefSys") = 1 Then
                    SwMsgE("System based defined data can't be deleted!")
                    Exit Sub
                End If

                ' PFID is read before DeleteRow, because after the row is removed the focused row
                ' is a different one.
                xPortFolioID = gv.GetFocusedRowCellValue(colPFID)
                If Dcount("*", "tblTransaction", "lnkPFID=" & xPortFolioID) > 0 Then
                    If XtraMessageBox.Show("Relational transactions exists.Confirm Delete?", xAppTitle, _
                           MessageBoxButtons.YesNo, MessageBoxIcon.Warning, _
                           MessageBoxDefaultButton.Button2) = DialogResult.No Then
                        Exit Sub
                    End If
                End If
                ' DeleteRow only marks the dataset row as deleted; the Update call below is what
                ' removes it from the database.
                xgv.DeleteRow(xgv.FocusedRowHandle)
                s = "Delete from tblTransaction where lnkPFID=" & xPortFolioID
                ExecSql(s)
                Validate()
                TblPortFolioBindingSource.EndEdit()
                TblPortFolioTableAdapter.Update(DsPortfolio)
                DsPortfolio.AcceptChanges()

                ' Open transaction and import forms reload their portfolio lists so the removed
                ' portfolio no longer shows there.
                If isLoaded("fTransaction") Then
                    fTransaction.DataRefresh()
                    fTransaction.PFCombo()
                End If
                If isLoaded("fImportTransactions") Then fImportTransactions.ComboData()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Balance cells are coloured by sign: -5 gives red, 12 gives green, and 0 keeps the default
    ''' colour. Any error while styling is ignored, so a bad value just leaves the cell unstyled.
    ''' </summary>
    Private Sub gv_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gv.RowCellStyle
        Try
            ' Only the auto-filter row gets the light blue background.
            If e.RowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
                e.Appearance.BackColor = Color.LightBlue
            End If
            If e.Column Is colBalance Then
                Dim xVal As Decimal = cDecX(gv.GetRowCellValue(e.RowHandle, colBalance))
                If xVal < 0 Then
                    e.Appearance.ForeColor = Color.Red
                ElseIf xVal > 0 Then
                    e.Appearance.ForeColor = Color.Green
                End If

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Me.Validate runs first so pending control validation finishes before xValid is read; an
    ''' invalid row is left unsaved in the grid.
    ''' </summary>
    Private Sub gv_RowUpdated(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles gv.RowUpdated
        Me.Validate()
        If xValid = False Then Exit Sub
        TblPortFolioBindingSource.EndEdit()
        TblPortFolioTableAdapter.Update(DsPortfolio)
        DsPortfolio.AcceptChanges()

        If isLoaded("fTransaction") Then
            fTransaction.DataRefresh()
            fTransaction.PFCombo()
        End If
        If isLoaded("fImportTransactions") Then fImportTransactions.ComboData()
    End Sub
    ''' <summary>
    ''' NoAction stops the grid from showing its own error dialog; the column error set in
    ''' gv_ValidateRow is what the user sees, and the row stays in edit.
    ''' </summary>
    Private Sub gv_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles gv.InvalidRowException
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub
    ''' <summary>
    ''' Both SwGCC checks always run, so each failing column can report its own problem, and the
    ''' duplicate name check runs only if both pass.
    ''' </summary>
    Private Sub gv_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles gv.ValidateRow
        xValid = True
        If Not SwGCC("Portfolio", "Portfolio", sender, e, 999) Then xValid = False
        If Not SwGCC("lnkCurID", "Currency", sender, e, 999) Then xValid = False
        Try
            If xValid Then
                ' Counts other portfolios with the same name by excluding this row's PFID; single
                ' quotes are doubled, so a name like Main's Fund goes into the text as Main''s
                ' Fund.
                If Dcount("*", "tblPortfolio", "PFID<>" & gv.GetRowCellValue(e.RowHandle, "PFID") & " and Portfolio='" & Replace(Convert.ToString(gv.GetRowCellValue(e.RowHandle, "Portfolio")), "'", "''") & "'") > 0 Then
                    e.Valid = False
                    xValid = False
                    Dim colName As String
                    Dim xColumn As GridColumn
                    colName = "Portfolio"
                    ' The error is placed on the Portfolio column so the user sees which cell
                    ' holds the duplicate name.
                    With CType(sender, DevExpress.XtraGrid.Views.Base.ColumnView)
                        xColumn = .Columns(colName)
                        .SetColumnError(xColumn, "Duplicate Portfolio name!")
                    End With
                End If
            End If

        Catch ex As Exception
            SwHata(ex)

        End Try
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()

    End Sub


    ''' <summary>
    ''' Both buttons set Handled, so the navigator's built-in end-edit and remove actions never run
    ''' after this code.
    ''' </summary>
    Private Sub grd_EmbeddedNavigator_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles grd.EmbeddedNavigator.ButtonClick
        Select Case e.Button.ButtonType
            Case NavigatorButtonType.EndEdit
                e.Handled = True
                Me.Validate()
                ' EndEdit saves only when the last validation passed and then refreshes just the
                ' transaction form's data, not its portfolio combo.
                If xValid Then
                    TblPortFolioBindingSource.EndEdit()
                    TblPortFolioTableAdapter.Update(DsPortfolio)

                    If isLoaded("fTransaction") Then fTransaction.DataRefresh()
                End If
            Case NavigatorButtonType.Remove
                If XtraMessageBox.Show("Confirm Delete?", "", _
                                         MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                                         MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    If gv.GetFocusedRowCellValue("DefSys") = 1 Then
                        SwMsgE("System based defined data can't be deleted!")
                        e.Handled = True
                        Exit Select
                    End If

                    Dim xPortFolioID As Integer
                    ' The PFID comes from the binding source's current row, which the grid keeps
                    ' on the focused record.
                    xPortFolioID = CType(TblPortFolioBindingSource.Current, DataRowView)("PFID")
                    If Dcount("*", "tblTransaction", "lnkPFID=" & xPortFolioID) > 0 Then
                        If XtraMessageBox.Show("Relational transactions exists.Confirm Delete?", xAppTitle, _
                               MessageBoxButtons.YesNo, MessageBoxIcon.Warning, _
                               MessageBoxDefaultButton.Button2) = DialogResult.No Then
                            e.Handled = True
                            Exit Select
                        End If
                    End If
                    ' The row is deleted straight in the database by PFID, then taken out of the
                    ' grid here and accepted.
                    TblPortFolioTableAdapter.DeleteQuery(xPortFolioID)
                    Dim s As String
                    s = "Delete from tblTransaction where lnkPFID=" & xPortFolioID
                    ExecSql(s)
                    gv.DeleteRow(gv.FocusedRowHandle)
                    e.Handled = True
                    ' Nothing is passed to the adapter's Update on this path, because the database
                    ' row is already gone; accepting the deletion keeps a later Update from sending it.
                    DsPortfolio.AcceptChanges()

                    ' The same refresh as after the Delete key, so both delete paths leave other
                    ' open forms in the same state.
                    If isLoaded("fTransaction") Then
                        fTransaction.DataRefresh()
                        fTransaction.PFCombo()
                    End If
                    If isLoaded("fImportTransactions") Then fImportTransactions.ComboData()

                Else
                    ' Declining the prompt still sets Handled, so the navigator does not remove
                    ' the row.
                    e.Handled = True
                End If
        End Select
    End Sub
    ''' <summary>
    ''' The currency can't be changed once a portfolio has transactions; editing is cancelled for
    ''' that column when the count is non-zero. The new item row is skipped because it has no saved
    ''' PFID yet.
    ''' </summary>
    Private Sub gv_ShowingEditor(ByVal sender As Object, ByVal e As CancelEventArgs) Handles gv.ShowingEditor
        Try
            If gv.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle Then Exit Sub
            If gv.FocusedColumn Is collnkCurID Then
                If Dcount("*", "tblTransaction", "lnkPFID=" & cIntX(gv.GetFocusedRowCellValue(colPFID))) <> 0 Then e.Cancel = True
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Reloads the table from the database into the dataset the grid is bound to.
    ''' </summary>
    Public Sub GrdRefresh()
        TblPortFolioTableAdapter.Fill(DsPortfolio.tblPortFolio)
    End Sub
    ''' <summary>
    ''' A transaction window is found by its caption, "Transactions " followed by the portfolio
    ''' name; because names are kept unique by gv_ValidateRow, the caption picks out one portfolio.
    ''' If no window matches, a new one is opened for that PFID.
    ''' </summary>
    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        Try
            Dim frm As Form
            Dim mdiWindow As New ArrayList(fMain.MdiChildren)
            For Each frm In mdiWindow
                If frm.Text = "Transactions " & gv.GetFocusedRowCellValue(colPortfolio) Then
                    frm.Focus()
                    Exit Sub
                End If
            Next

            Dim newMDIChild As New fTransaction
            newMDIChild.pID = gv.GetFocusedRowCellValue(colPFID)
            newMDIChild.Text = "Transactions " & gv.GetFocusedRowCellValue(colPortfolio)
            newMDIChild.MdiParent = fMain
            newMDIChild.Show()
        Catch ex As Exception
            SwHata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Each export asks for a file name, treats an empty name as cancelled, writes the grid view in
    ''' that format and then opens the file. Of these handlers only this one catches errors.
    ''' </summary>
    Public Sub OnXLSClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            Dim FN As String
            FN = SwShowSaveFileDialog("Microsoft Excel Document", "Microsoft Excel|*.xls")
            If FN <> "" Then
                gv.ExportToXls(FN)
                SwOpenFile(FN)
            End If

        Catch ex As Exception
            SwHata(ex)
        End Try
    End Sub
    Public Sub OnXLSXClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim FN As String
        FN = SwShowSaveFileDialog("Microsoft Excel Document", "Microsoft Excel|*.xlsx")
        If FN <> "" Then
            gv.ExportToXlsx(FN)
            SwOpenFile(FN)
        End If

    End Sub
    Private Sub OnHTMLClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim FN As String
        FN = SwShowSaveFileDialog("HTML Document", "HTML Documents|*.html")
        If FN <> "" Then
            gv.ExportToHtml(FN)
            SwOpenFile(FN)
        End If

    End Sub
    Private Sub OnRTFClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim FN As String
        FN = SwShowSaveFileDialog("RTF Document", "RTF Documents|*.rtf")
        If FN <> "" Then
            gv.ExportToRtf(FN)
            SwOpenFile(FN)
        End If
    End Sub
    Private Sub OnPDFClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim FN As String
        FN = SwShowSaveFileDialog("PDF Document", "PDF Documents|*.pdf")
        If FN <> "" Then
            gv.ExportToPdf(FN)
            SwOpenFile(FN)
        End If


    End Sub
    Private Sub OnTXTClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim FN As String
        FN = SwShowSaveFileDialog("TXT Document", "TXT Documents|*.txt")
        If FN <> "" Then
            gv.ExportToText(FN)
            SwOpenFile(FN)
        End If
    End Sub
    ''' <summary>
    ''' The CSV uses a semicolon separator, leaves strings unquoted even when they hold a separator,
    ''' and writes cell values rather than their display text.
    ''' </summary>
    Private Sub OnCSVClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim FN As String
        FN = SwShowSaveFileDialog("CSV File", "CSV (Comma delimiter) (*.csv)|*.csv")
        If FN <> "" Then
            Dim options As New DevExpress.XtraPrinting.TextExportOptions()
            options.Separator = ";"
            options.QuoteStringsWithSeparators = False
            options.TextExportMode = DevExpress.XtraPrinting.TextExportMode.Value
            gv.ExportToText(FN, options)
            SwOpenFile(FN)
        End If


    End Sub

End Class
