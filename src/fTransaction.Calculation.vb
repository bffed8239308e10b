' Keeps the Amount and AmountBase cells of the focused row in grid gv in line with that row's
' trade fields and action code, and sets which input columns can be edited for each action.
' Calculation reads the row's fields plus PriceFactor from tblSecurity, picks a signed formula by
' action code, and writes Amount and then AmountBase as Amount times XRate. FieldLock calls
' ResetLock to unlock the six input columns and then re-locks the ones a given action does not
' use; ColumnOptions applies one consistent flag set to a column. The Delete key handler removes
' the focused row, saves the dataset, can recalculate balances for the row's lnkPFID and lnkSID,
' and reloads the grid at the same scroll position.
Imports System.Data.SqlClient
Imports QUAMENO.SwDatabase
Imports DevExpress
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Partial Public Class fTransaction
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Recomputes Amount and AmountBase for the focused row from the action code xAction and the
    ''' cell edit in eX. Every branch sets AmountBase from the same Amount it writes, so the two
    ''' cells stay consistent. Exceptions are caught and dropped, so a failed lookup or conversion
    ''' leaves whatever cells were already written.
    ''' </summary>
    Private Sub Calculation(ByVal xAction As Long, ByVal eX As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs)
        Dim xQuantity, xPrice, xAmount, xFee, xAccruedInt, xOtherFee, xTaxWithHeld, xPriceFactor, xXRate As Double

        Try
            ' Every input is read from the focused row, not from the row in eX, so this assumes
            ' the edited row is the focused one. Blank cells go through NZ with 0 as the fallback.
            xQuantity = NZ(gv.GetFocusedRowCellValue(colQuantity), 0)
            xPrice = NZ(gv.GetFocusedRowCellValue(colPrice), 0)
            xFee = NZ(gv.GetFocusedRowCellValue(colFee), 0)
            xAccruedInt = NZ(gv.GetFocusedRowCellValue(colAccruedInt), 0)

            xTaxWithHeld = NZ(gv.GetFocusedRowCellValue(colTaxWithHeld), 0)
            xOtherFee = NZ(gv.GetFocusedRowCellValue(colOtherFee), 0)
            xXRate = NZ(gv.GetFocusedRowCellValue(colXRate), 0)
            ' PriceFactor is looked up by the row's lnkSID on each call and scales Quantity *
            ' Price in every formula that uses them, for example when a price is quoted per
            ' hundred units.
            xPriceFactor = NZ(Dlookup("PriceFactor", "tblSecurity", "SID=" & NZ(gv.GetFocusedRowCellValue(collnkSID), 0)), 0)
            ' Action codes split into three groups: codes that build Amount from the trade fields,
            ' codes that keep a typed Amount and only force it negative, and codes that only
            ' rescale AmountBase from the Amount already in the row.
            Select Case xAction
                Case Is = 1
                    ' IndexOf searches the comma list for the edited column's field name, so edits
                    ' to columns outside the list, such as Amount itself, leave a typed Amount
                    ' alone. Example: Quantity 100, Price 10, PriceFactor 1, Fee 5, AccruedInt 0,
                    ' OtherFee 2 gives Amount -1007, and XRate 1.5 gives AmountBase -1510.5.
                    If "Quantity,Price,Fee,AccruedInt,OtherFee,lnkActionID,XRate".IndexOf(eX.Column.FieldName) <> -1 Then
                        xAmount = -(xQuantity * xPrice * xPriceFactor) - xFee - xAccruedInt - xOtherFee
                        gv.SetFocusedRowCellValue(colAmount, cDecX(xAmount))
                        gv.SetFocusedRowCellValue(colAmountBase, cDecX(xAmount) * xXRate)
                    End If
                Case Is = 2
                    If "Quantity,Price,Fee,AccruedInt,OtherFee,lnkActionID,XRate".IndexOf(eX.Column.FieldName) <> -1 Then
                        ' Same as action 1 except that gross value and AccruedInt are positive and
                        ' the fees are subtracted. With the numbers above this gives 1000 - 5 + 0
                        ' - 2 = 993.
                        xAmount = xQuantity * xPrice * xPriceFactor - xFee + xAccruedInt - xOtherFee
                        gv.SetFocusedRowCellValue(colAmount, cDecX(xAmount))
                        gv.SetFocusedRowCellValue(colAmountBase, cDecX(xAmount) * xXRate)
                    End If
                Case Is = 3
                    ' With no security on the row there is no quantity or price to use, so the
                    ' Amount typed by the user is kept and only AmountBase is derived from it.
                    If cIntX(gv.GetFocusedRowCellValue(collnkSID)) = 0 Then
                        xAmount = NZ(gv.GetFocusedRowCellValue(colAmount), 0)
                        gv.SetFocusedRowCellValue(colAmountBase, cDecX(xAmount) * xXRate)
                    Else
                        If "Quantity,Price,Fee,AccruedInt,OtherFee,lnkActionID,XRate".IndexOf(eX.Column.FieldName) <> -1 Then
                            ' AccruedInt plays no part here, which matches FieldLock locking that
                            ' column for actions 3 and 4.
                            xAmount = xQuantity * xPrice * xPriceFactor - xFee - xOtherFee
                            gv.SetFocusedRowCellValue(colAmount, cDecX(xAmount))
                            gv.SetFocusedRowCellValue(colAmountBase, cDecX(xAmount) * xXRate)
                        End If
                    End If
                    Exit Sub
                Case Is = 4
                    If cIntX(gv.GetFocusedRowCellValue(collnkSID)) = 0 Then
                        xAmount = NZ(gv.GetFocusedRowCellValue(colAmount), 0)
                        ' Forces a typed Amount to be non-positive: 250 becomes -250, and -250
                        ' stays as it is.
                        If xAmount > 0 Then xAmount = xAmount * -1
                        gv.SetFocusedRowCellValue(colAmount, cDecX(xAmount))
                        gv.SetFocusedRowCellValue(colAmountBase, cDecX(xAmount) * xXRate)
                    Else
                        If "Quantity,Price,Fee,AccruedInt,OtherFee,lnkActionID,XRate".IndexOf(eX.Column.FieldName) <> -1 Then
                            ' The action 3 formula with the sign flipped: 100 * 10 * 1 - 5 - 2 =
                            ' 993 becomes -993.
                            xAmount = -1 * (xQuantity * xPrice * xPriceFactor - xFee - xOtherFee)
                            gv.SetFocusedRowCellValue(colAmount, cDecX(xAmount))
                            gv.SetFocusedRowCellValue(colAmountBase, cDecX(xAmount) * xXRate)
                        End If
                    End If
                    Exit Sub
                Case Is = 5
                    If "Quantity,Price,Fee,AccruedInt,OtherFee,lnkActionID,XRate".IndexOf(eX.Column.FieldName) <> -1 Then
                        xAmount = xQuantity * xPrice * xPriceFactor - xFee + xAccruedInt - xOtherFee
                        gv.SetFocusedRowCellValue(colAmount, cDecX(xAmount))
                        gv.SetFocusedRowCellValue(colAmountBase, cDecX(xAmount) * xXRate)
                    End If
                Case Is = 6
                    If "Quantity,Price,Fee,AccruedInt,OtherFee,lnkActionID,XRate".IndexOf(eX.Column.FieldName) <> -1 Then
                        xAmount = -(xQuantity * xPrice * xPriceFactor - xFee + xAccruedInt - xOtherFee)
                        gv.SetFocusedRowCellValue(colAmount, cDecX(xAmount))
                        gv.SetFocusedRowCellValue(colAmountBase, cDecX(xAmount) * xXRate)
                    End If
                Case Is = 7
                    If "Quantity,Price,Fee,AccruedInt,OtherFee,lnkActionID,XRate".IndexOf(eX.Column.FieldName) <> -1 Then
                        xAmount = -(xQuantity * xPrice * xPriceFactor) - xFee - xAccruedInt - xOtherFee
                        gv.SetFocusedRowCellValue(colAmount, cDecX(xAmount))
                        gv.SetFocusedRowCellValue(colAmountBase, cDecX(xAmount) * xXRate)
                    End If
                Case Is = 8
                    If "Quantity,Price,Fee,AccruedInt,OtherFee,lnkActionID,XRate".IndexOf(eX.Column.FieldName) <> -1 Then
                        xAmount = xQuantity * xPrice * xPriceFactor - xFee + xAccruedInt - xOtherFee
                        gv.SetFocusedRowCellValue(colAmount, cDecX(xAmount))
                        gv.SetFocusedRowCellValue(colAmountBase, cDecX(xAmount) * xXRate)
                    End If
                Case Is = 9
                    If "Quantity,Price,Fee,AccruedInt,OtherFee,lnkActionID,XRate".IndexOf(eX.Column.FieldName) <> -1 Then
                        xAmount = xQuantity * xPrice * xPriceFactor - xFee + xAccruedInt - xOtherFee
                        gv.SetFocusedRowCellValue(colAmount, cDecX(xAmount))
                        gv.SetFocusedRowCellValue(colAmountBase, cDecX(xAmount) * xXRate)
                    End If
                Case Is = 10
                    If "Quantity,Price,Fee,AccruedInt,OtherFee,lnkActionID,XRate".IndexOf(eX.Column.FieldName) <> -1 Then
                        xAmount = -(xQuantity * xPrice * xPriceFactor) - xFee - xAccruedInt - xOtherFee
                        gv.SetFocusedRowCellValue(colAmount, cDecX(xAmount))
                        gv.SetFocusedRowCellValue(colAmountBase, cDecX(xAmount) * xXRate)
                    End If
                ' These codes never recompute Amount; they only convert whatever Amount is present
                ' with XRate.
                Case Is = 11, 45
                    gv.SetFocusedRowCellValue(colAmountBase, NZ(gv.GetFocusedRowCellValue(colAmount), 0) * xXRate)
                    Exit Sub
                Case Is = 12, 40, 42, 46
                    ' For these codes Amount is always user-typed and is stored as a negative
                    ' value whatever sign was typed.
                    xAmount = NZ(gv.GetFocusedRowCellValue(colAmount), 0)
                    If xAmount > 0 Then xAmount = xAmount * -1
                    gv.SetFocusedRowCellValue(colAmount, cDecX(xAmount))
                    gv.SetFocusedRowCellValue(colAmountBase, cDecX(xAmount) * xXRate)
                    Exit Sub
                Case Is = 13
                    ' The list for action 13 leaves out AccruedInt, so editing that column does
                    ' not trigger a recompute, and the formula ignores it anyway.
                    If "Quantity,Price,Fee,OtherFee,lnkActionID,XRate".IndexOf(eX.Column.FieldName) <> -1 Then
                        xAmount = xQuantity * xPrice * xPriceFactor - xFee - xOtherFee
                        gv.SetFocusedRowCellValue(colAmount, cDecX(xAmount))
                        gv.SetFocusedRowCellValue(colAmountBase, cDecX(xAmount) * xXRate)
                    End If
                Case Is = 14
                    gv.SetFocusedRowCellValue(colAmountBase, NZ(gv.GetFocusedRowCellValue(colAmount), 0) * xXRate)
                    Exit Sub
                Case Is = 15
                    gv.SetFocusedRowCellValue(colAmountBase, NZ(gv.GetFocusedRowCellValue(colAmount), 0) * xXRate)
                    Exit Sub
                Case Is = 16
                    gv.SetFocusedRowCellValue(colAmountBase, NZ(gv.GetFocusedRowCellValue(colAmount), 0) * xXRate)
                    Exit Sub
                Case Is = 17
                    xAmount = NZ(gv.GetFocusedRowCellValue(colAmount), 0)
                    If xAmount > 0 Then xAmount = xAmount * -1
                    gv.SetFocusedRowCellValue(colAmount, cDecX(xAmount))
                    gv.SetFocusedRowCellValue(colAmountBase, cDecX(xAmount) * xXRate)
                    Exit Sub
                Case Is = 18
                    If "Quantity,Price,Fee,AccruedInt,OtherFee,lnkActionID,XRate".IndexOf(eX.Column.FieldName) <> -1 Then
                        xAmount = xQuantity * xPrice * xPriceFactor - xFee - xOtherFee
                        gv.SetFocusedRowCellValue(colAmount, cDecX(xAmount))
                        gv.SetFocusedRowCellValue(colAmountBase, cDecX(xAmount) * xXRate)
                    End If
                Case Is = 19
                    gv.SetFocusedRowCellValue(colAmountBase, NZ(gv.GetFocusedRowCellValue(colAmount), 0) * xXRate)
                    Exit Sub
                Case Is = 20
                    ' Amount here is built only from the two fee columns and is never positive.
                    ' Fee 5 and OtherFee 2 give -7, whatever column was edited.
                    xAmount = -(xFee + xOtherFee)
                    gv.SetFocusedRowCellValue(colAmount, cDecX(xAmount))
                    gv.SetFocusedRowCellValue(colAmountBase, cDecX(xAmount) * xXRate)
                    Exit Sub
                Case Is = 21
                    xAmount = -(xFee + xOtherFee)
                    gv.SetFocusedRowCellValue(colAmount, cDecX(xAmount))
                    gv.SetFocusedRowCellValue(colAmountBase, cDecX(xAmount) * xXRate)
                    Exit Sub
                Case Is = 22
                    If "Quantity,Price,Fee,AccruedInt,OtherFee,lnkActionID,XRate".IndexOf(eX.Column.FieldName) <> -1 Then
                        xAmount = xQuantity * xPrice * xPriceFactor - xFee + xAccruedInt - xOtherFee
                        gv.SetFocusedRowCellValue(colAmount, cDecX(xAmount))
                        gv.SetFocusedRowCellValue(colAmountBase, cDecX(xAmount) * xXRate)
                    End If
                Case Is = 23
                    If "Quantity,Price,Fee,AccruedInt,OtherFee,lnkActionID,XRate".IndexOf(eX.Column.FieldName) <> -1 Then
                        xAmount = -(xQuantity * xPrice * xPriceFactor) - xFee - xAccruedInt - xOtherFee
                        gv.SetFocusedRowCellValue(colAmount, cDecX(xAmount))
                        gv.SetFocusedRowCellValue(colAmountBase, cDecX(xAmount) * xXRate)
                    End If
                Case Is = 24
                    gv.SetFocusedRowCellValue(colAmountBase, NZ(gv.GetFocusedRowCellValue(colAmount), 0) * xXRate)
                    Exit Sub
                Case Is = 25
                    xAmount = NZ(gv.GetFocusedRowCellValue(colAmount), 0)
                    If xAmount > 0 Then xAmount = xAmount * -1
                    gv.SetFocusedRowCellValue(colAmount, cDecX(xAmount))
                    gv.SetFocusedRowCellValue(colAmountBase, cDecX(xAmount) * xXRate)
                    Exit Sub
                Case Is = 26
                    xAmount = NZ(gv.GetFocusedRowCellValue(colAmount), 0)
                    If xAmount > 0 Then xAmount = xAmount * -1
                    gv.SetFocusedRowCellValue(colAmount, cDecX(xAmount))
                    gv.SetFocusedRowCellValue(colAmountBase, cDecX(xAmount) * xXRate)
                    Exit Sub
                Case Is = 27
                    xAmount = NZ(gv.GetFocusedRowCellValue(colAmount), 0)
                    If xAmount > 0 Then xAmount = xAmount * -1
                    gv.SetFocusedRowCellValue(colAmount, cDecX(xAmount))
                    gv.SetFocusedRowCellValue(colAmountBase, cDecX(xAmount) * xXRate)
                    Exit Sub
                Case Is = 28
                    xAmount = NZ(gv.GetFocusedRowCellValue(colAmount), 0)
                    If xAmount > 0 Then xAmount = xAmount * -1
                    gv.SetFocusedRowCellValue(colAmount, cDecX(xAmount))
                    gv.SetFocusedRowCellValue(colAmountBase, cDecX(xAmount) * xXRate)
                    Exit Sub
                Case Is = 43
                    gv.SetFocusedRowCellValue(colAmountBase, NZ(gv.GetFocusedRowCellValue(colAmount), 0) * xXRate)
                    Exit Sub
                Case Is = 44
                    ' Unlike the other rescale-only codes there is no Exit Sub, but execution
                    ' still reaches the end of the Select and leaves the method.
                    gv.SetFocusedRowCellValue(colAmountBase, NZ(gv.GetFocusedRowCellValue(colAmount), 0) * xXRate)
                Case Is = 47
                    xAmount = NZ(gv.GetFocusedRowCellValue(colAmount), 0)
                    If xAmount > 0 Then xAmount = xAmount * -1
                    gv.SetFocusedRowCellValue(colAmount, cDecX(xAmount))
                    gv.SetFocusedRowCellValue(colAmountBase, cDecX(xAmount) * xXRate)
            End Select

        Catch exc As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Makes the six input columns editable again, so that locks set for a previous action do not
    ''' carry over to the next one.
    ''' </summary>
    Private Sub ResetLock()
        ColumnOptions(colQuantity, True)
        ColumnOptions(colPrice, True)
        ColumnOptions(colFee, True)
        ColumnOptions(colAccruedInt, True)
        ColumnOptions(colOtherFee, True)
        ColumnOptions(colTaxWithHeld, True)
    End Sub

    ''' <summary>
    ''' Sets which input columns can be edited for action xAction. The lnkSID check for actions 3
    ''' and 4 reads the row handle xRH, which defaults to 0, not the focused row.
    ''' </summary>
    Private Sub FieldLock(ByVal xAction As Long, Optional ByVal xRH As Long = 0)
        ResetLock()
        Select Case xAction
            ' These codes use the trade fields in full, so after ResetLock every input column
            ' stays editable.
            Case Is = 1, 2, 5, 6, 7, 8, 9, 10, 22, 23, 43
            Case Is = 3, 4
                ' Mirrors Calculation for actions 3 and 4: without a security, Amount is typed
                ' directly, so every input column is locked; with one, only AccruedInt is locked.
                If cIntX(gv.GetRowCellValue(xRH, collnkSID)) = 0 Then
                    ColumnOptions(colQuantity, False)
                    ColumnOptions(colPrice, False)
                    ColumnOptions(colFee, False)
                    ColumnOptions(colAccruedInt, False)
                    ColumnOptions(colOtherFee, False)
                    ColumnOptions(colTaxWithHeld, False)
                Else
                    ColumnOptions(colAccruedInt, False)
                End If
            ' Codes whose Amount is typed or only converted, where none of the six input columns
            ' feed the result.
            Case Is = 11, 12, 14, 15, 16, 17, 19, 24, 25, 26, 27, 28, 40, 42, 44, 45, 46

                ColumnOptions(colQuantity, False)
                ColumnOptions(colPrice, False)
                ColumnOptions(colFee, False)
                ColumnOptions(colAccruedInt, False)
                ColumnOptions(colOtherFee, False)
                ColumnOptions(colTaxWithHeld, False)

            Case Is = 13, 18
                ColumnOptions(colAccruedInt, False)
            Case Is = 20, 21
                ' Actions 20 and 21 take Amount from Fee and OtherFee only. Price is still locked
                ' but Quantity is left editable.
                ColumnOptions(colPrice, False)
                ColumnOptions(colAccruedInt, False)
                ColumnOptions(colTaxWithHeld, False)
            Case Is = 47
                ColumnOptions(colQuantity, False)
                ColumnOptions(colPrice, False)
                ColumnOptions(colFee, False)
                ColumnOptions(colAccruedInt, False)
                ColumnOptions(colTaxWithHeld, False)
                ColumnOptions(colOtherFee, False)
        End Select

    End Sub

    ''' <summary>
    ''' Sets edit, focus, read-only and tab-stop together for one column, so a locked column cannot
    ''' be typed in, focused or tabbed into. ReadOnly is always the inverse of xVal.
    ''' </summary>
    Private Sub ColumnOptions(ByVal xCol As DevExpress.XtraGrid.Columns.GridColumn, ByVal xVal As Boolean)
        With xCol.OptionsColumn
            .AllowEdit = xVal
            .AllowFocus = xVal
            .ReadOnly = Not xVal
            .TabStop = xVal
        End With
    End Sub


    ''' <summary>
    ''' Deletes the focused transaction on the Delete key after a confirmation prompt that defaults
    ''' to No, then saves the change straight away instead of waiting for a separate save.
    ''' </summary>
    Private Sub gv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gv.KeyDown
        Try
            Dim xGd As GridView = sender
            If e.KeyCode = Keys.Delete Then
                ' The auto-filter row and the new-item row are not real records, so deleting them
                ' is refused with a message.
                If gv.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then SwMsgE("Filter Row") : Exit Sub

                If gv.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle Then SwMsgE("New Item Row") : Exit Sub

                If DevExpress.XtraEditors.XtraMessageBox.Show("Confirm Delete?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    Dim xPFID, xSID As Long, xGV, xGV1 As Integer
                    ' The row's lnkPFID and lnkSID are read before deletion because the row is
                    ' gone afterwards and these are needed for the balance recalculation.
                    xPFID = cIntX(gv.GetFocusedRowCellValue(collnkPFID))
                    xSID = cIntX(gv.GetFocusedRowCellValue(collnkSID))
                    ' Saves the scroll position and focused handle so that the grid reload below
                    ' can put the user back where they were.
                    xGV = gv.TopRowIndex
                    xGV1 = gv.FocusedRowHandle
                    Me.Cursor = Cursors.WaitCursor
                    xGd.DeleteRow(xGd.FocusedRowHandle)
                    ' Validate and EndEdit commit any pending edit before Update sends the
                    ' deletion to the database. AcceptChanges then clears the row states so the
                    ' same change is not sent again.
                    Me.Validate()
                    TblTransactionBindingSource.EndEdit()
                    TblTransactionTableAdapter.Update(DsTransaction)
                    DsTransaction.AcceptChanges()
                    ' Only runs when CalculateON is set; it receives the lnkPFID and lnkSID values
                    ' saved from the deleted row.
                    If CalculateON Then CalculateBalances(xPFID, xSID, True)
                    ' The reload follows the current lnkPFID filter: a specific lnkPFID refills
                    ' only its transactions, and the text "ALL" refills the whole table.
                    If Not lnkPFID.Text.Equals("ALL") Then
                        TblTransactionTableAdapter.FillByPFID(DsTransaction.tblTransaction, lnkPFID.EditValue)
                    Else
                        TblTransactionTableAdapter.Fill(DsTransaction.tblTransaction)
                    End If

                    gv.TopRowIndex = xGV
                    ' Restores the saved handle, so focus lands on the row that now has the
                    ' deleted row's position.
                    gv.FocusedRowHandle = xGV1
                    ' If fPosition is open, its btnWarn is shown because its figures may no longer
                    ' match the changed transactions.
                    If isLoaded("fPosition") Then fPosition.btnWarn.Visible = True
                End If

            End If
        Catch ex As Exception
            ' The cursor is reset before the error message is shown so the user does not see a
            ' wait cursor over the dialog; Finally resets it again on every path.
            Me.Cursor = Cursors.Default
            SwMsgC("Error occured!" & vbCrLf & ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
