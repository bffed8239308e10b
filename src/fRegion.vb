' Edits the region table in a grid bound to a typed dataset that is filled when the form loads.
' Edits are saved when a row is updated or when the navigator's end-edit button is pressed, but
' only if the last row validation passed. Deletes come from either the Delete key or the
' navigator's remove button. Rows whose RegID is from 1 to 15 can be neither edited nor deleted.
' After each save or delete, the transaction, security and security-list forms are refreshed when
' Sw.isLoaded reports them, so their data picks up the changed regions.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Public Class fRegion
    ''' <summary>
    ''' Set by gv_ValidateRow and read before each save. It starts False, so no save happens until a
    ''' row has passed validation.
    ''' </summary>
    Dim xValid As Boolean

    Private Sub fRegion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The table is filled before the grid is formatted and focused, so the new-item row opens
        ' over loaded data.
        Me.TblRegionTableAdapter.Fill(Me.DsRegion.tblRegion)
        Sw.SwFormatGrid(grd, gv, imageCollection1, False)
        Sw.SetFocusToNewItemRow(grd, gv, colRegionCode)
    End Sub

    Private Sub gv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gv.KeyDown
        Dim v As GridView = sender
        If e.KeyCode = Keys.Delete Then
            ' The protected-ID test is skipped on the auto-filter row, which holds no real record.
            If gv.FocusedRowHandle <> GridControl.AutoFilterRowHandle Then
                ' IDs 1 to 15 are protected. For example, RegID 7 gives True, so the key is marked
                ' handled and the grid does not delete the row.
                Dim xRegID As Boolean = gv.GetFocusedRowCellValue(colRegID) >= 1 And gv.GetFocusedRowCellValue(colRegID) <= 15
                If xRegID = True Then
                    Sw.SwMsgE("System based defined data can't be deleted!")
                    e.Handled = True
                    Exit Sub
                End If
            End If

            Dim msgResult As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show("Confirm Delete?", "", Windows.Forms.MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If msgResult = System.Windows.Forms.DialogResult.Yes Then
                ' The row is removed in the dataset first. Update then sends the delete to the
                ' database, and AcceptChanges clears the row state.
                v.DeleteRow(v.FocusedRowHandle)
                Me.Validate()
                Me.TblRegionBindingSource.EndEdit()
                Me.TblRegionTableAdapter.Update(DsRegion)
                Me.DsRegion.AcceptChanges()

                ' Refreshes other open forms that show region data, so they do not keep a deleted
                ' or stale region.
                Dim xIsLoaded As Boolean
                xIsLoaded = Sw.isLoaded("fTransaction")
                If xIsLoaded = True Then fTransaction.DataRefresh()
                xIsLoaded = Sw.isLoaded("fSecurity")
                If xIsLoaded = True Then fSecurity.FormComboData()
                xIsLoaded = Sw.isLoaded("fSecurityList")
                If xIsLoaded = True Then fSecurityList.DataRefresh()
            End If
        End If
    End Sub

    Private Sub gv_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gv.RowCellStyle
        ' Only the auto-filter row is recoloured. Every other cell keeps its default style.
        If e.RowHandle = GridControl.AutoFilterRowHandle Then
            e.Appearance.BackColor = System.Drawing.Color.LightBlue
            Exit Sub
        End If
    End Sub

    Private Sub gv_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles gv.RowUpdated
        Me.Validate()
        ' The row was already committed to the grid, but the database is written only when the
        ' last ValidateRow accepted it.
        If xValid = True Then
            Me.TblRegionBindingSource.EndEdit()
            Me.TblRegionTableAdapter.Update(DsRegion)
            Me.DsRegion.AcceptChanges()

            Dim xIsLoaded As Boolean
            xIsLoaded = Sw.isLoaded("fTransaction")
            If xIsLoaded = True Then fTransaction.DataRefresh()
            xIsLoaded = Sw.isLoaded("fSecurity")
            If xIsLoaded = True Then fSecurity.FormComboData()
            xIsLoaded = Sw.isLoaded("fSecurityList")
            If xIsLoaded = True Then fSecurityList.DataRefresh()
        End If
    End Sub

    Private Sub gv_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles gv.InvalidRowException
        ' Stops the grid's own error dialog for a row that fails validation.
        e.ExceptionMode = ExceptionMode.NoAction
    End Sub

    Private Sub gv_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles gv.ValidateRow
        ' The result is kept in xValid because the save handlers run later and cannot see the
        ' validation arguments.
        xValid = Sw.SwGCC("RegionCode", "Region", sender, e, 999)
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub

    Private Sub grd_EmbeddedNavigator_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles grd.EmbeddedNavigator.ButtonClick
        Select Case e.Button.ButtonType
            Case NavigatorButtonType.EndEdit
                ' The default end-edit is replaced, so the save below is the only one done for
                ' this click.
                e.Handled = True
                Me.Validate()
                If xValid = True Then
                    Me.TblRegionBindingSource.EndEdit()
                    Me.TblRegionTableAdapter.Update(DsRegion)

                    Dim xIsLoaded As Boolean
                    xIsLoaded = Sw.isLoaded("fTransaction")
                    If xIsLoaded = True Then fTransaction.DataRefresh()
                    xIsLoaded = Sw.isLoaded("fSecurity")
                    If xIsLoaded = True Then fSecurity.FormComboData()
                    xIsLoaded = Sw.isLoaded("fSecurityList")
                    If xIsLoaded = True Then fSecurityList.DataRefresh()
                End If
            Case NavigatorButtonType.Remove
                ' RegID is read from the binding source's current row and checked against the same
                ' 1 to 15 range as the Delete key.
                Dim xRegID As Integer = CType((Me.TblRegionBindingSource.Current), System.Data.DataRowView)("RegID")
                Dim xIsSystemID As Boolean = xRegID >= 1 And xRegID <= 15
                If xIsSystemID = True Then
                    Sw.SwMsgE("System based defined data can't be deleted!") : e.Handled = True
                Else
                    Dim msgResult As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show("Confirm Delete?", "", Windows.Forms.MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                    If msgResult = System.Windows.Forms.DialogResult.Yes Then
                        ' The record is deleted in the database by its ID, then taken out of the
                        ' grid and accepted here, so no later Update sends its delete again.
                        Me.TblRegionTableAdapter.DeleteQuery(xRegID)
                        gv.DeleteRow(gv.FocusedRowHandle)
                        e.Handled = True
                        Me.DsRegion.AcceptChanges()

                        Dim xIsLoaded As Boolean
                        xIsLoaded = Sw.isLoaded("fTransaction")
                        If xIsLoaded = True Then fTransaction.DataRefresh()
                        xIsLoaded = Sw.isLoaded("fSecurity")
                        If xIsLoaded = True Then fSecurity.FormComboData()
                        xIsLoaded = Sw.isLoaded("fSecurityList")
                        If xIsLoaded = True Then fSecurityList.DataRefresh()
                    Else
                        ' Marking the click handled on No keeps the navigator from removing the
                        ' row anyway.
                        e.Handled = True
                    End If
                End If
        End Select
    End Sub

    Private Sub gv_ShowingEditor(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles gv.ShowingEditor
        Try
            ' A row without a RegID value, such as the new-item row, stays editable.
            If gv.GetFocusedRowCellValue(colRegID) Is Nothing Then Exit Sub
            Dim xRegID As Boolean = gv.GetFocusedRowCellValue(colRegID) >= 1 And gv.GetFocusedRowCellValue(colRegID) <= 15
            If xRegID = True Then
                ' Cancelling here keeps protected rows read-only in the grid.
                e.Cancel = True
            End If
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub

    Private Sub f_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        Try
            ' When the form loses focus, any open edit is dropped: the editor is hidden, then the
            ' row's changes are cancelled, so a half-typed row is not saved later.
            If gv.IsEditing Then
                If gv.ActiveEditor IsNot Nothing Then gv.ActiveEditor.Hide()
                gv.CancelUpdateCurrentRow()
            End If
        Catch xEx As Exception
            Sw.SwHata(xEx)
        End Try
    End Sub
End Class
