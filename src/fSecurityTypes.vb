' Edits security type rows in a DevExpress grid bound to a typed dataset, and writes each change
' to the database through the table adapter. Rows with an ID of 15 or lower cannot be edited or
' deleted, and rows whose DefSys is 1 cannot be deleted. Row validation stores its result in
' xValid, and the row-update and navigator save paths read that flag before they write. After a
' successful save or delete, the transaction, security and security list forms are refreshed, but
' only those that are open.
Imports DevExpress.XtraEditors

Public Class fSecurityTypes
   ''' <summary>
   ''' Holds the result of the last ValidateRow check. It starts as False, so nothing is saved until
   ''' a row has passed validation.
   ''' </summary>
   Dim xValid As Boolean
    Private Sub fSecurityTypes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loads every row before the grid is formatted. Focus then goes to the new item row so the
        ' user can type a type name at once.
        TblSecurityTypesTableAdapter.Fill(DsSecTypes.tblSecurityTypes)
        Sw.SwFormatGrid(grd, gv, imageCollection1, False)
        Sw.SetFocusToNewItemRow(grd, gv, colTypeName)
    End Sub

    Private Sub gv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gv.KeyDown
        Dim VExistingView As DevExpress.XtraGrid.Views.Grid.GridView = sender

        If e.KeyCode = Keys.Delete Then
            ' The new item row has no ID yet, so the ID guard is skipped for it. For example, ID
            ' 12 is refused here, while ID 16 goes on to the confirm prompt.
            If gv.FocusedRowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If gv.GetFocusedRowCellValue(colID) <= 15 Then
                    Sw.SwMsgE("System based defined data can't be deleted!")
                    e.Handled = True
                    Exit Sub
                End If
            End If
            ' The second button, No, is the default, so pressing Enter does not delete.
            Dim vYN = XtraMessageBox.Show("Confirm Delete?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes
            If vYN Then
                If gv.GetFocusedRowCellValue("DefSys") = 1 Then
                    Sw.SwMsgE("System based defined data can't be deleted!")
                    Exit Sub
                End If
                ' The row is removed from the dataset first. EndEdit and Update then send the
                ' deletion to the database, and AcceptChanges clears the row states so the
                ' deletion is not sent again.
                VExistingView.DeleteRow(VExistingView.FocusedRowHandle)
                Validate()
                TblSecurityTypesBindingSource.EndEdit()
                TblSecurityTypesTableAdapter.Update(DsSecTypes)
                DsSecTypes.AcceptChanges()
                ' Each dependent form is refreshed only if it is loaded.
                If Sw.isLoaded("fTransaction") Then
                    fTransaction.DataRefresh()
                End If
                If Sw.isLoaded("fSecurity") Then
                    fSecurity.FormComboData()
                End If
                If Sw.isLoaded("fSecurityList") Then
                    fSecurityList.SecurityFormRefresh()
                End If
            End If
        End If
    End Sub

    Private Sub gv_RowCellStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gv.RowCellStyle
        ' Colors the new item row so it stands apart from saved rows.
        If e.RowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
            e.Appearance.BackColor = Color.LightBlue
        End If
    End Sub

    Private Sub gv_RowUpdated(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles gv.RowUpdated

        ' Runs after the grid commits a row. Validate pushes pending edits, and the save goes
        ' ahead only if the last ValidateRow passed.
        Me.Validate()
        If xValid = True Then
            TblSecurityTypesBindingSource.EndEdit()
            TblSecurityTypesTableAdapter.Update(DsSecTypes)
            DsSecTypes.AcceptChanges()
            If Sw.isLoaded("fTransaction") Then
                fTransaction.DataRefresh()
            End If
            If Sw.isLoaded("fSecurity") Then
                fSecurity.FormComboData()
            End If
            If Sw.isLoaded("fSecurityList") Then
                fSecurityList.SecurityFormRefresh()
            End If
        End If
    End Sub

    Private Sub gv_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles gv.InvalidRowException
        ' With NoAction, the grid shows none of its own prompts for a row that fails validation.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub gv_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles gv.ValidateRow
        ' Passes the column name, caption, view, event args and 999 to the helper. Its Boolean
        ' result becomes the shared save flag.
        xValid = Sw.SwGCC("TypeName", "Type Name", sender, e, 999)
    End Sub

    Private Sub grd_EmbeddedNavigator_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles grd.EmbeddedNavigator.ButtonClick
        Select Case e.Button.ButtonType
            Case DevExpress.XtraEditors.NavigatorButtonType.EndEdit
                ' Marking the click handled replaces the navigator's own end-edit with the checked
                ' save below.
                e.Handled = True
                Validate()
                If xValid = True Then
                    TblSecurityTypesBindingSource.EndEdit()
                    TblSecurityTypesTableAdapter.Update(DsSecTypes)
                    If Sw.isLoaded("fTransaction") Then
                        fTransaction.DataRefresh()
                    End If
                    If Sw.isLoaded("fSecurity") Then
                        fSecurity.FormComboData()
                    End If
                    If Sw.isLoaded("fSecurityList") Then
                        fSecurityList.SecurityFormRefresh()
                    End If
                End If
            ' Here the delete goes straight to the database by ID. The row then leaves the grid and
            ' is accepted before the navigator is told the click is handled, so no later Update
            ' sends its delete again.
            Case DevExpress.XtraEditors.NavigatorButtonType.Remove
                ' The ID comes from the binding source's current row, while the DefSys check below
                ' reads the grid's focused row.
                Dim VDrw As DataRowView = TblSecurityTypesBindingSource.Current
                Dim vID As Integer = VDrw("ID")
                ' IDs 1 to 15 are refused before the confirm prompt. For example, ID 7 stops here.
                If vID <= 15 Then
                    Sw.SwMsgE("System based defined data can't be deleted!")
                    e.Handled = True
                    Exit Sub
                End If
                Dim vYN = XtraMessageBox.Show("Confirm Delete?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes
                If vYN Then
                    If gv.GetFocusedRowCellValue("DefSys") = 1 Then
                        Sw.SwMsgE("System based defined data can't be deleted!")
                        e.Handled = True
                        Exit Sub
                    End If
                    TblSecurityTypesTableAdapter.DeleteQuery(vID)
                    gv.DeleteRow(gv.FocusedRowHandle)
                    e.Handled = True
                    DsSecTypes.AcceptChanges()
                    If Sw.isLoaded("fTransaction") Then
                        fTransaction.DataRefresh()
                    End If
                    If Sw.isLoaded("fSecurity") Then
                        fSecurity.FormComboData()
                    End If
                    If Sw.isLoaded("fSecurityList") Then
                        fSecurityList.SecurityFormRefresh()
                    End If
                Else
                    ' Answering No also marks the click handled, so the navigator does not remove
                    ' the row itself.
                    e.Handled = True
                End If
        End Select

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub TblSecurityTypesBindingSource_AddingNew(ByVal sender As Object, ByVal e As System.ComponentModel.AddingNewEventArgs) Handles TblSecurityTypesBindingSource.AddingNew
        ' Adds the row through the underlying DataView so Asset defaults to 1 before the grid
        ' shows it. MoveLast then makes the new row current.
        Dim view As DataView = Me.TblSecurityTypesBindingSource.List
        Dim newRowView As DataRowView = view.AddNew
        newRowView("Asset") = 1
        e.NewObject = newRowView
        Me.TblSecurityTypesBindingSource.MoveLast()
    End Sub

    Private Sub gv_ShowingEditor(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles gv.ShowingEditor
        Try
            ' When the focused row has no ID value, editing is allowed.
            If gv.GetFocusedRowCellValue(colID) Is Nothing Then Exit Sub
            ' Cancels the editor for rows with an ID of 1 to 15. For example, ID 10 cannot be
            ' edited, but ID 20 can.
            If gv.GetFocusedRowCellValue(colID) <= 15 Then
                e.Cancel = True
            End If
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub

    Private Sub f_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        Try
            ' When the form loses focus, the open editor is closed and pending row changes are
            ' discarded, so an unfinished row does not trigger a save.
            If gv.IsEditing Then
                If gv.ActiveEditor IsNot Nothing Then
                    gv.ActiveEditor.Hide()
                End If
                gv.CancelUpdateCurrentRow()
            End If
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub
End Class
