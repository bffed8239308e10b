' Shows the rows of tblMessage from DsMessage in a DevExpress grid and lets the user refresh them,
' set MOk to 1 on every row, or delete one row or all of them. Each change goes to the database
' and is followed by a new Fill of DsMessage.tblMessage, so the grid matches the stored rows.
' Errors are caught in each action handler and passed to the Sw routines.
Imports DevExpress.XtraEditors
Public Class fAlerts
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub

    Private Sub fAlerts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TblMessageTableAdapter.Fill(DsMessage.tblMessage)
        Call Sw.SwFormatGrid(grd, gv, imageCollection1, True)
        Dim button As NavigatorCustomButton = grd.EmbeddedNavigator.Buttons.CustomButtons.Add()
        ' The ButtonClick handler recognises this button by this exact hint text, so the two
        ' strings must stay identical.
        button.Hint = "Refresh"
        button.ImageIndex = 2
        gv.OptionsView.EnableAppearanceEvenRow = False
    End Sub

    Private Sub gv_RowCellStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gv.RowCellStyle
        ' Only the auto filter row is tinted, so it stands out from the data rows.
        If e.RowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then e.Appearance.BackColor = Color.LightBlue
    End Sub
    Private Sub grd_EmbeddedNavigator_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles grd.EmbeddedNavigator.ButtonClick
        If e.Button.Hint = "Refresh" Then
            TblMessageTableAdapter.Fill(DsMessage.tblMessage)
        End If
    End Sub
    Private Sub btnMarkAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMarkAll.Click
        Try
            ' There is no WHERE clause, so every row in the table is changed, not only the rows
            ' the grid filter shows.
            Dim sqlstr As String = "Update tblMessage set MOk=1"
            Call Sw.ExecSql(sqlstr)
            TblMessageTableAdapter.Fill(DsMessage.tblMessage)
        Catch ex As Exception
            Call Sw.SwHata(ex)
        End Try
    End Sub
    Private Sub gv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gv.KeyDown
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView
            view = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            If e.KeyCode = Keys.Delete Then
                ' The Delete key removes the row with no confirmation. DeleteRow only marks the
                ' row deleted in DsMessage. Validate and EndEdit then commit any pending edit, and
                ' Update sends the deletion to the database.
                view.DeleteRow(view.FocusedRowHandle)
                Me.Validate()
                Me.TblMessageBindingSource.EndEdit()
                Me.TblMessageTableAdapter.Update(Me.DsMessage)
                ' AcceptChanges clears the row states after the save, so the next Update does not
                ' send them again.
                Me.DsMessage.AcceptChanges()
            End If
        Catch ex As Exception
            Call Sw.SwHata(ex)
        End Try

    End Sub

    Private Sub btnDeleteSecurity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteSecurity.Click
        Try
            Dim CurrentRowTopIndex, CurrentRowHandle As Integer
            Dim MsgID As Long

            ' The filter row holds no MsgID, so it is rejected before the cell value is read.
            If gv.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
                Sw.SwMsgE("Filter row!")
            Else
                MsgID = CLng(gv.GetFocusedRowCellValue(colMsgID))
                ' The scroll position and focused handle are saved before the refill, so the view
                ' can be put back near where the user was.
                CurrentRowTopIndex = gv.TopRowIndex
                CurrentRowHandle = gv.FocusedRowHandle

                If XtraMessageBox.Show("Confirm Delete?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    TblMessageTableAdapter.DeleteQuery(MsgID)
                    TblMessageTableAdapter.Fill(DsMessage.tblMessage)
                    ' For example, with a saved top index of 10 and only 8 rows after the refill,
                    ' 8 >= 10 is false and the position is not restored.
                    If gv.RowCount >= CurrentRowTopIndex Then
                        gv.TopRowIndex = CurrentRowTopIndex
                        gv.FocusedRowHandle = CurrentRowHandle
                        gv.SelectRow(CurrentRowHandle)
                    End If
                End If
            End If
        Catch ex As Exception
            Sw.SwMsgC("Error occured!" + vbCrLf + ex.Message)
        End Try
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Try
            If XtraMessageBox.Show("Confirm Delete All Alerts?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' This removes every row in the table with no filter.
                Sw.ExecSql("Delete from TblMessage")
                TblMessageTableAdapter.Fill(DsMessage.tblMessage)
            End If
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub
End Class
