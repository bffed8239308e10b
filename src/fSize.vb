' Lets the user maintain a table of sizes in an editable grid and writes every accepted change
' straight back to the database. Rows whose SizeID lies between 0 and 12 are protected: they
' cannot be edited, and the Delete key and the navigator's Remove button both refuse them.
' ValidateRow stores its result in the shared xValid flag, which RowUpdated and the navigator's
' EndEdit button read before saving. After a save or delete, the fTransaction, fSecurity and
' fSecurityList forms are refreshed if they are loaded.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

Public Class fSize
    ''' <summary>
    ''' Holds the result of the most recent row validation, so a save only follows a row that
    ''' passed.
    ''' </summary>
    Private xValid As Boolean
    Private Sub fSize_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fill runs first so that formatting and the new-item-row focus apply to a grid already
        ' bound to loaded rows.
        Me.TblSizeTableAdapter.Fill(Me.DsSize.tblSize)
        Sw.SwFormatGrid(grd, gv, imageCollection1, False)
        Sw.SetFocusToNewItemRow(grd, gv, colSize)
    End Sub

    Private Sub gv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gv.KeyDown
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = _
            CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If e.KeyCode = Keys.Delete Then
            ' The auto filter row holds no data, so the protection check is skipped there. For
            ' example, SizeID 5 shows the message and stops, while 13 goes on to the confirmation.
            If gv.FocusedRowHandle <> GridControl.AutoFilterRowHandle Then
                If gv.GetFocusedRowCellValue(colSizeID) >= 0 And gv.GetFocusedRowCellValue(colSizeID) <= 12 Then
                    Sw.SwMsgE("System based defined data can't be deleted!")
                    e.Handled = True
                    Exit Sub
                End If
            End If
            ' The default button is No, so pressing Enter on the prompt does not delete.
            If XtraMessageBox.Show("Confirm Delete?", "", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
            MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                view.DeleteRow(view.FocusedRowHandle)
                ' Pending edits are committed before Update sends the deletion, and AcceptChanges
                ' then marks every row unchanged so a later Update does not send the deletion
                ' again.
                Me.Validate()
                TblSizeBindingSource.EndEdit()
                Me.TblSizeTableAdapter.Update(Me.DsSize)
                Me.DsSize.AcceptChanges()
                If Sw.isLoaded("fTransaction") Then fTransaction.DataRefresh()
                If Sw.isLoaded("fSecurity") Then fSecurity.FormComboData()
                If Sw.isLoaded("fSecurityList") Then fSecurityList.DataRefresh()
            End If
        End If
    End Sub

    Private Sub gv_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gv.RowCellStyle
        ' Colours the new item row so that it stands out from the saved rows.
        If e.RowHandle = GridControl.NewItemRowHandle Then e.Appearance.BackColor = Color.LightBlue
    End Sub

    Private Sub gv_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles gv.RowUpdated
        Me.Validate()
        ' If validation failed, the edit stays in the dataset unsaved.
        If xValid Then
            Me.TblSizeBindingSource.EndEdit()
            Me.TblSizeTableAdapter.Update(Me.DsSize)
            Me.DsSize.AcceptChanges()
            If Sw.isLoaded("fTransaction") Then fTransaction.DataRefresh()
            If Sw.isLoaded("fSecurity") Then fSecurity.FormComboData()
            If Sw.isLoaded("fSecurityList") Then fSecurityList.DataRefresh()
        End If
    End Sub

    Private Sub gv_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles gv.InvalidRowException
        ' NoAction makes the grid show no error box of its own for an invalid row.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub gv_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles gv.ValidateRow
        ' The returned flag is the only link between validation and the save in RowUpdated or
        ' EndEdit.
        xValid = Sw.SwGCC("Size", "Size", sender, e, 999)
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub

    Private Sub grd_EmbeddedNavigator_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles grd.EmbeddedNavigator.ButtonClick
        Select Case e.Button.ButtonType
            Case DevExpress.XtraEditors.NavigatorButtonType.EndEdit
                ' Marking the click handled stops the navigator's own EndEdit, because the save is
                ' done here instead.
                e.Handled = True
                Me.Validate()
                If xValid Then
                    Me.TblSizeBindingSource.EndEdit()
                    Me.TblSizeTableAdapter.Update(Me.DsSize)
                    If Sw.isLoaded("fTransaction") Then fTransaction.DataRefresh()
                    If Sw.isLoaded("fSecurity") Then fSecurity.FormComboData()
                    If Sw.isLoaded("fSecurityList") Then fSecurityList.DataRefresh()
                End If
            Case DevExpress.XtraEditors.NavigatorButtonType.Remove
                ' Reads the ID from the binding source's current row, which is expected to be a
                ' DataRowView.
                Dim xSizeID As Integer = CType(CType(TblSizeBindingSource.Current, System.Data.DataRowView)("SizeID"), Integer)
                If xSizeID >= 0 And xSizeID <= 12 Then
                    Sw.SwMsgE("System based defined data can't be deleted!")
                    e.Handled = True
                    Exit Sub
                End If
                If XtraMessageBox.Show("Confirm Delete?", "", _
                MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    ' Deletes straight in the database by ID, then takes the row out of the grid
                    ' and accepts it here, so no later Update sends its delete again.
                    TblSizeTableAdapter.DeleteQuery(xSizeID)
                    gv.DeleteRow(gv.FocusedRowHandle)
                    e.Handled = True
                    Me.DsSize.AcceptChanges()
                    If Sw.isLoaded("fTransaction") Then fTransaction.DataRefresh()
                    If Sw.isLoaded("fSecurity") Then fSecurity.FormComboData()
                    If Sw.isLoaded("fSecurityList") Then fSecurityList.DataRefresh()
                Else
                    ' Answering No also marks the click handled, so the navigator does not remove
                    ' the row itself.
                    e.Handled = True
                End If
        End Select
    End Sub

    Private Sub gv_ShowingEditor(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles gv.ShowingEditor
        'eğer sistemde oluşan 0-12 arasıdaki kayıtlar editlenmek istenirse bunlara izin verilmeyecek
        Try
            If gv.GetFocusedRowCellValue(colSizeID) Is Nothing Then Exit Sub
            ' Cancelling the editor makes rows 0 to 12 read-only while 13 and above stay editable;
            ' a missing value exits early above.
            If gv.GetFocusedRowCellValue(colSizeID) >= 0 And gv.GetFocusedRowCellValue(colSizeID) <= 12 Then
                e.Cancel = True
            End If
        Catch ex As Exception
            ' Errors are reported here instead of escaping the grid event.
            Sw.SwHata(ex)
        End Try
    End Sub

    Private Sub f_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        Try
            ' When the form loses focus, an open editor is closed and the row's uncommitted
            ' changes are rolled back, so a half-typed row is not left pending.
            If gv.IsEditing Then
                If Not gv.ActiveEditor Is Nothing Then gv.ActiveEditor.Hide()
                gv.CancelUpdateCurrentRow()
            End If
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub

End Class
