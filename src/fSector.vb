' A grid editor for the sector table. On load it fills the typed dataset, formats the grid and
' focuses the new-item row. Each row is checked in ValidateRow, and the result is kept in xValid.
' Saves from RowUpdated or the navigator's EndEdit button push the dataset through the table
' adapter only when xValid is True. Rows with SectorID 1 to 9 can't be edited, or deleted by key
' or by navigator. Every successful save or delete refreshes whichever of fTransaction, fSecurity
' and fSecurityList is loaded.
Option Explicit On
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Public Class fSector
    ''' <summary>
    ''' Holds the result of the latest gv_ValidateRow and is False until a row has been validated;
    ''' both save paths read it after calling Me.Validate().
    ''' </summary>
    Private xValid As Boolean
    Private Sub fSector_Load( _
   ByVal sender As System.Object, _
   ByVal e As System.EventArgs) _
   Handles MyBase.Load
        Me.TblSectorTableAdapter.Fill(Me.DsSector.tblSector)
        Sw.SwFormatGrid(grd, gv, imageCollection1, False)
        Sw.SetFocusToNewItemRow(grd, gv, colSectorCode)
    End Sub


    Private Sub gv_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gv.KeyDown

        Dim xgv As DevExpress.XtraGrid.Views.Grid.GridView
        xgv = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        'Eğer DEL tuşuna basıldıysa
        If e.KeyCode = Keys.Delete Then
            ' The ID check is skipped on the new-item row, which has no stored ID yet.
            If gv.FocusedRowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                ' IDs 1 to 9 are system rows: for ID 5 the error is shown and the key is marked
                ' handled, so nothing is deleted.
                If gv.GetFocusedRowCellValue(colSectorID) >= 1 And gv.GetFocusedRowCellValue(colSectorID) <= 9 Then
                    Sw.SwMsgE("System based defined data can't be deleted!")
                    e.Handled = True
                    Exit Sub
                End If
            End If

            ' With Button2 as default, pressing Enter answers No.
            If DevExpress.XtraEditors.XtraMessageBox.Show("Confirm Delete?" _
           , "", MessageBoxButtons.YesNo, _
            MessageBoxIcon.Question, _
            MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                ' Deleting the row marks it in the dataset, Update sends that delete to the
                ' database, and AcceptChanges then clears the row states.
                xgv.DeleteRow(xgv.FocusedRowHandle)
                Me.Validate()
                Me.TblSectorBindingSource.EndEdit()
                Me.TblSectorTableAdapter.Update(Me.DsSector)
                Me.DsSector.AcceptChanges()
                ' Open forms that show sector data reload so they drop the deleted sector.
                If Sw.isLoaded("fTransaction") Then fTransaction.DataRefresh()
                If Sw.isLoaded("fSecurity") Then fSecurity.FormComboData()
                If Sw.isLoaded("fSecurityList") Then fSecurityList.DataRefresh()
            End If

        End If

    End Sub

    Private Sub gv_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gv.RowCellStyle
        ' The new-item row is painted light blue to set it apart from saved rows.
        If e.RowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
            e.Appearance.BackColor = System.Drawing.Color.LightBlue
        End If

    End Sub

    Private Sub gv_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles gv.RowUpdated
        Me.Validate()
        ' When validation failed nothing is saved, and the edits stay pending in the dataset.
        If xValid Then
            Me.TblSectorBindingSource.EndEdit()
            Me.TblSectorTableAdapter.Update(Me.DsSector)
            Me.DsSector.AcceptChanges()
            If Sw.isLoaded("fSecurityList") Then fSecurityList.DataRefresh()
            If Sw.isLoaded("fTransaction") Then fTransaction.DataRefresh()
            If Sw.isLoaded("fSecurity") Then fSecurity.FormComboData()

        End If
    End Sub


    Private Sub gv_InvalidRowException(ByVal sender As Object, ByVal e As InvalidRowExceptionEventArgs) Handles gv.InvalidRowException
        ' NoAction keeps the grid from showing its own message or prompt for a row that failed
        ' validation.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub gv_ValidateRow(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles gv.ValidateRow
        ' The outcome decides whether gv_RowUpdated or the navigator EndEdit button writes to the
        ' database.
        xValid = Sw.SwGCC("SectorCode", "Sector", sender, e, 999)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub


    Private Sub grd_EmbeddedNavigator_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles grd.EmbeddedNavigator.ButtonClick
        Select Case e.Button.ButtonType
            Case NavigatorButtonType.EndEdit
                ' Marking the click handled replaces the navigator's own end-edit with the
                ' validated save below.
                e.Handled = True
                Me.Validate()
                If xValid Then
                    Me.TblSectorBindingSource.EndEdit()
                    Me.TblSectorTableAdapter.Update(Me.DsSector)
                    If Sw.isLoaded("fTransaction") Then fTransaction.DataRefresh()
                    If Sw.isLoaded("fSecurity") Then fSecurity.FormComboData()
                    If Sw.isLoaded("fSecurityList") Then fSecurityList.DataRefresh()

                End If

            Case NavigatorButtonType.Remove
                Dim sectorID As Integer = CType( _
                Me.TblSectorBindingSource.Current("SectorID"), Integer)
                ' The same 1 to 9 guard as the Delete key; this path runs for any focused row.
                If sectorID >= 1 And sectorID <= 9 Then
                    Sw.SwMsgE("System based defined data can't be deleted!")
                    e.Handled = True
                    Exit Select
                End If
                If DevExpress.XtraEditors.XtraMessageBox.Show("Confirm Delete?" _
                            , "", MessageBoxButtons.YesNo, _
                             MessageBoxIcon.Question, _
                             MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    ' The row is deleted in the database by its ID, then taken out of the grid and
                    ' accepted here, so no later Update sends its delete again.
                    Me.TblSectorTableAdapter.DeleteQuery(sectorID)
                    gv.DeleteRow(gv.FocusedRowHandle)
                    e.Handled = True
                    Me.DsSector.AcceptChanges()
                    If Sw.isLoaded("fTransaction") Then fTransaction.DataRefresh()
                    If Sw.isLoaded("fSecurity") Then fSecurity.FormComboData()
                    If Sw.isLoaded("fSecurityList") Then fSecurityList.DataRefresh()
                Else
                    ' A No answer is also marked handled, so the navigator doesn't remove the row
                    ' itself.
                    e.Handled = True
                End If
        End Select

    End Sub


    Private Sub gv_ShowingEditor(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles gv.ShowingEditor
        Try
            ' Returns early when the focused row has no ID value, so its cells stay editable.
            If gv.GetFocusedRowCellValue(colSectorID) Is Nothing Then
                Return
            End If
            If gv.GetFocusedRowCellValue(colSectorID) >= 1 And gv.GetFocusedRowCellValue(colSectorID) <= 9 Then
                ' Cancelling the editor makes system rows read-only in the grid.
                e.Cancel = True
            End If

        Catch ex As Exception
            ' Errors go to Sw.SwHata instead of leaving the handler.
            Sw.SwHata(ex)
        End Try
    End Sub

    Private Sub f_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        Try
            ' Leaving the form hides any open editor and discards the uncommitted row edit, so
            ' unsaved input isn't carried over.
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
