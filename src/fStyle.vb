' Maintains a grid of style records loaded from a typed dataset table through a table adapter.
' Edits are written to the database on row update or on the navigator's end-edit button, but only
' when the last row validation succeeded, as stored in a shared flag. Deletes come from the Delete
' key or the navigator's remove button; both ask for confirmation and refuse StyleIDs 1 through 7,
' which are also locked against editing. After each save or delete, three other forms are
' refreshed, each only when isLoaded returns True for its name.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports MSFLHelper

Public Class fStyle
    ''' <summary>
    ''' Holds the result of the most recent row validation, and the save paths in RowUpdated and the
    ''' EndEdit button check it. It starts as False, so no save happens before a row has passed
    ''' validation.
    ''' </summary>
    Private xValid As Boolean
    Private Sub fStyle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TblStyleTableAdapter.Fill(Me.DsStyle.tblStyle)
        Sw.SwFormatGrid(grd, gv, imageCollection1, False)
        Sw.SetFocusToNewItemRow(grd, gv, colStyle)
    End Sub

    Private Sub gv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gv.KeyDown
        Dim ViewMain As GridView = CType(sender, GridView)
        If e.KeyCode = Keys.Delete Then
            ' The auto-filter row has no saved StyleID, so the built-in check is skipped for it.
            If gv.FocusedRowHandle <> DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
                ' StyleIDs 1 to 7 are protected. For example, StyleID 3 shows the message, marks
                ' the key as handled and exits, while StyleID 8 goes on to the confirmation.
                If gv.GetFocusedRowCellValue(colStyleID) >= 1 And gv.GetFocusedRowCellValue(colStyleID) <= 7 Then
                    Sw.SwMsgE("System based defined data can't be deleted!")
                    e.Handled = True
                    Exit Sub
                End If
            End If
            Dim drx As DialogResult = XtraMessageBox.Show("Confirm Delete?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If drx = DialogResult.Yes Then
                ' The row is only marked deleted in the data table here. The Update below sends
                ' the delete to the database, and it does so without consulting xValid.
                ViewMain.DeleteRow(ViewMain.FocusedRowHandle)
                ' Commits any value still in an editor before the binding source ends its edit, so
                ' the pending change is included in the Update.
                Me.Validate()
                Me.TblStyleBindingSource.EndEdit()
                Me.TblStyleTableAdapter.Update(Me.DsStyle)
                ' Runs after Update so the rows that were just saved lose their pending state and
                ' are not sent again.
                Me.DsStyle.AcceptChanges()
                If Sw.isLoaded("fTransaction") = True Then
                    My.Forms.fTransaction.DataRefresh()
                End If
                If Sw.isLoaded("fSecurity") = True Then
                    My.Forms.fSecurity.FormComboData()
                End If
                If Sw.isLoaded("fSecurityList") = True Then
                    My.Forms.fSecurityList.DataRefresh()
                End If
            End If
        End If
    End Sub

    Private Sub gv_RowCellStyle(ByVal sender As Object, ByVal e As RowCellStyleEventArgs) Handles gv.RowCellStyle
        ' Marks the auto-filter row in light blue.
        If e.RowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
            e.Appearance.BackColor = Color.LightBlue
        End If
    End Sub

    Private Sub gv_RowUpdated(ByVal sender As System.Object, ByVal e As RowObjectEventArgs) Handles gv.RowUpdated
        Me.Validate()
        ' When validation failed, nothing is saved or refreshed, and the change stays pending in
        ' the data table.
        If xValid = True Then
            Me.TblStyleBindingSource.EndEdit()
            Me.TblStyleTableAdapter.Update(Me.DsStyle)
            Me.DsStyle.AcceptChanges()
            If Sw.isLoaded("fTransaction") = True Then
                My.Forms.fTransaction.DataRefresh()
            End If
            If Sw.isLoaded("fSecurity") = True Then
                My.Forms.fSecurity.FormComboData()
            End If
            If Sw.isLoaded("fSecurityList") = True Then
                My.Forms.fSecurityList.DataRefresh()
            End If
        End If
    End Sub


    Private Sub gv_InvalidRowException(ByVal sender As System.Object, ByVal e As InvalidRowExceptionEventArgs) Handles gv.InvalidRowException
        ' Suppresses the grid's own error handling for a row that failed validation, so no default
        ' message is shown.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub
    Private Sub gv_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles gv.ValidateRow
        ' Every validation overwrites the flag, so the save paths always act on the row that was
        ' validated last.
        xValid = Sw.SwGCC("Style", "Style", sender, e, 999)
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub

    Private Sub grd_EmbeddedNavigator_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles grd.EmbeddedNavigator.ButtonClick
        Select Case e.Button.ButtonType
            Case DevExpress.XtraEditors.NavigatorButtonType.EndEdit
                ' Marked handled so the navigator does not run its own end-edit. Unlike the other
                ' paths, this one does not call AcceptChanges after Update.
                e.Handled = True
                Me.Validate()
                If xValid = True Then
                    Me.TblStyleBindingSource.EndEdit()
                    Me.TblStyleTableAdapter.Update(Me.DsStyle)
                    If Sw.isLoaded("fTransaction") = True Then
                        My.Forms.fTransaction.DataRefresh()
                    End If
                    If Sw.isLoaded("fSecurity") = True Then
                        My.Forms.fSecurity.FormComboData()
                    End If
                    If Sw.isLoaded("fSecurityList") = True Then
                        My.Forms.fSecurityList.DataRefresh()
                    End If
                End If
            Case DevExpress.XtraEditors.NavigatorButtonType.Remove
                ' The ID comes from the binding source's current row rather than from the grid
                ' cell, and it is then used both for the protection check and for DeleteQuery.
                Dim xID As Integer = CInt(CType(TblStyleBindingSource.Current, DataRowView)("StyleID"))
                If xID >= 1 And xID <= 7 Then
                    Sw.SwMsgE("System based defined data can't be deleted!")
                    e.Handled = True
                    Exit Sub
                End If
                Dim drx As DialogResult = XtraMessageBox.Show("Confirm Delete?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                If drx = DialogResult.Yes Then
                    ' Deletes in the database by ID, then takes the row out of the grid and accepts
                    ' it here, so no later Update sends its delete again.
                    Me.TblStyleTableAdapter.DeleteQuery(xID)
                    gv.DeleteRow(gv.FocusedRowHandle)
                    e.Handled = True
                    Me.DsStyle.AcceptChanges()
                    If Sw.isLoaded("fTransaction") = True Then
                        My.Forms.fTransaction.DataRefresh()
                    End If
                    If Sw.isLoaded("fSecurity") = True Then
                        My.Forms.fSecurity.FormComboData()
                    End If
                    If Sw.isLoaded("fSecurityList") = True Then
                        My.Forms.fSecurityList.DataRefresh()
                    End If
                Else
                    ' Marked handled when the user answers No, so the navigator does not remove
                    ' the row on its own.
                    e.Handled = True
                End If
        End Select
    End Sub

    Private Sub gv_ShowingEditor(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles gv.ShowingEditor
        Try
            ' When there is no value, the editor is left allowed.
            If gv.GetFocusedRowCellValue(colStyleID) Is Nothing Then Exit Sub
            ' Cancelling here makes the built-in rows read-only. For example, a row with StyleID 7
            ' cannot be edited, while one with StyleID 8 can.
            If gv.GetFocusedRowCellValue(colStyleID) >= 1 And gv.GetFocusedRowCellValue(colStyleID) <= 7 Then
                e.Cancel = True
            End If
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub

    Private Sub f_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        Try
            ' When the form loses focus, the open editor is hidden and the current row's
            ' uncommitted changes are discarded, so no half-edited row is left pending.
            If gv.IsEditing Then
                If gv.ActiveEditor IsNot Nothing Then gv.ActiveEditor.Hide()
                gv.CancelUpdateCurrentRow()
            End If
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try

    End Sub

End Class
