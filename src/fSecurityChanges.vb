' Shows the security symbol change records in a grid and lets the user delete one record or all of
' them. Each path works against the DsSecurityChanges dataset that TblSecurityChangesTableAdapter
' fills: the Delete key sends its change back through the adapter, while the buttons run deletes
' on the database and then refill the table.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Public Class fSecurityChanges
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub

    Private Sub fSecurityChanges_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The table is loaded before the grid is formatted, and any failure goes to SwHata
            ' instead of stopping the form from opening.
            TblSecurityChangesTableAdapter.Fill(DsSecurityChanges.tblSecurityChanges)
            SwFormatGrid(grd, gv, imageCollection1, True)
        Catch ex As Exception
            SwHata(ex)
        End Try
    End Sub

    Private Sub gv_RowCellStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gv.RowCellStyle
        ' The auto-filter row is shaded light blue so it stands apart from the data rows.
        If e.RowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
            e.Appearance.BackColor = Color.LightBlue
        End If
    End Sub

    Private Sub gv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gv.KeyDown
        Try
            Dim tempgv As GridView = CType(sender, GridView)
            If e.KeyCode = Keys.Delete Then
                ' The row is removed locally first. Validate and EndEdit then commit pending
                ' edits, so Update sends the deletion to the database, and AcceptChanges marks the
                ' dataset as unchanged.
                tempgv.DeleteRow(tempgv.FocusedRowHandle)
                Me.Validate()
                Me.TblSecurityChangesBindingSource.EndEdit()
                TblSecurityChangesTableAdapter.Update(DsSecurityChanges)
                DsSecurityChanges.AcceptChanges()
            End If
        Catch ex As Exception
            SwHata(ex)
        End Try
    End Sub

    Private Sub btnDeleteSecurity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteSecurity.Click
        Try
            ' The filter row holds no record, so it has no ID to delete.
            If gv.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
                SwMsgE("Filter row!")
                Exit Sub
            End If
            Dim ID As Long = CLng(gv.GetFocusedRowCellValue(colChangeID))
            ' The top row and focused row are saved before the refill so the view can return near
            ' where the user was.
            Dim gvFRI As Integer = gv.TopRowIndex
            Dim gvrfh As Integer = gv.FocusedRowHandle
            If DevExpress.XtraEditors.XtraMessageBox.Show("Confirm Delete?", "", _
                                                          MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                                                          MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' The delete runs by ID on the database, and Fill reloads the table so the grid
                ' shows the result.
                TblSecurityChangesTableAdapter.DeleteQuery(ID)
                TblSecurityChangesTableAdapter.Fill(DsSecurityChanges.tblSecurityChanges)
                ' Position is restored only if enough rows remain. For example, with an old top
                ' index of 10 and only 8 rows left, the position is not restored.
                If gv.RowCount >= gvFRI Then
                    gv.TopRowIndex = gvFRI
                    gv.FocusedRowHandle = gvrfh
                    gv.SelectRow(gvrfh)
                End If
            End If
        Catch ex As Exception
            ' Unlike the other handlers, this one reports errors through SwMsgC with the exception
            ' text.
            SwMsgC("Error occured!" & vbCrLf & ex.Message)
        End Try
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Try
            If Windows.Forms.DialogResult.Yes = DevExpress.XtraEditors.XtraMessageBox.Show("Confirm Delete All Security Symbol Changes?", "", _
                                                          MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                                                          MessageBoxDefaultButton.Button2) Then
                ' One SQL statement clears the whole table without going through the dataset, and
                ' the refill that follows empties the grid.
                ExecSql("Delete from TblSecurityChanges")
                TblSecurityChangesTableAdapter.Fill(DsSecurityChanges.tblSecurityChanges)
            End If
        Catch ex As Exception
            SwHata(ex)
        End Try
    End Sub
End Class
