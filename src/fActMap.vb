''' <summary>
''' Edits the action mappings in tblActMap through a grid where only existing rows can be changed,
''' and one grid column picks from client-visible actions. Saving is gated by the shared xValid
''' flag: gv_ValidateRow sets it from Sw.SwGCC. gv_RowUpdated and the navigator's save button then
''' write the dataset through the table adapter only when the flag is True.
''' </summary>
Public Class fActMap
    ''' <summary>
    ''' Read after a row is committed to decide whether changes are written back to the database.
    ''' </summary>
    Dim xValid As Boolean

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub fActMap_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Loads every tblActMap row into the typed dataset that the grid shows.
            Me.TblActMapTableAdapter.Fill(Me.DsActMap.tblActMap)
            Dim xUsedIDs As String
            ' Only actions with ClientVisible=1 are offered, sorted by name, and ActionID is the
            ' value kept in the row.
            xUsedIDs = "Select ActionID,ActionName,ActionDescription from tblAction where ClientVisible=1 order by ActionName"
            Sw.SwGrdCmb(grd, gv, 1, xUsedIDs, "ActionID", "ActionName,ActionDescription", "Action,Description", False, "100,300", "")
            grd.UseEmbeddedNavigator = True
            With grd.EmbeddedNavigator
                .Visible = True
                .Buttons.NextPage.Visible = False
                .Buttons.PrevPage.Visible = False
                .Buttons.ImageList = imageCollection1
                .Buttons.Append.ImageIndex = 5    'Yeni
                .Buttons.CancelEdit.ImageIndex = 4    'UnDo
                .Buttons.Edit.ImageIndex = 1    'Edit
                .Buttons.Remove.ImageIndex = 3    'remove
                .Buttons.EndEdit.ImageIndex = 0    'save
                ' Hidden Append and Remove buttons, together with AllowAddRows and AllowDeleteRows
                ' set to False, leave users able only to edit existing mappings.
                .Buttons.Append.Visible = False
                .Buttons.Remove.Visible = False
                .Buttons.EndEdit.Visible = True
                .Buttons.Edit.Visible = True
                .Buttons.CancelEdit.Visible = True
                .TextStringFormat = "Record: {0} / {1}"
            End With
            With gv
                .OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
                .OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False
                .OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.None
            End With
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Sw.SwHata(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.Close()
    End Sub

    Private Sub gv_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles gv.RowUpdated
        Me.Validate()
        If xValid Then
            Me.TblActMapBindingSource.EndEdit()
            ' Update sends the changed rows, and AcceptChanges then marks them unchanged so the
            ' next save does not resend them.
            Me.TblActMapTableAdapter.Update(Me.DsActMap)
            DsActMap.AcceptChanges()
        End If

    End Sub

    Private Sub gv_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles gv.InvalidRowException
        ' NoAction stops the grid from raising its own message for a row rejected during
        ' validation.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub gv_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles gv.ValidateRow
        xValid = Sw.SwGCC("Our", "Our Action", sender, e, 999)
    End Sub

    Private Sub grd_EmbeddedNavigator_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles grd.EmbeddedNavigator.ButtonClick
        Try
            If e.Button.ButtonType = DevExpress.XtraEditors.NavigatorButtonType.EndEdit Then
                ' Handled stops the navigator's default EndEdit so that posting and saving happen
                ' here instead.
                e.Handled = True
                Me.Validate()
                ' Cleared first so that a stale True from an earlier row cannot trigger a save if
                ' ValidateRow is not raised.
                xValid = False
                ' PostEditor moves the open cell editor's value into the row before
                ' UpdateCurrentRow validates and commits it.
                gv.PostEditor()
                gv.UpdateCurrentRow()
                If xValid Then
                    Me.TblActMapBindingSource.EndEdit()
                    Me.TblActMapTableAdapter.Update(Me.DsActMap)
                    DsActMap.AcceptChanges()
                End If
            End If
        Catch Exc As Exception
            e.Handled = True
            Sw.SwHata(Exc)
        End Try
    End Sub
End Class
