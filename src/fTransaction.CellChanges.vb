' Reacts to edits in the transaction grid gv by filling dependent cells of the same row from
' lookups and recomputing amounts. gv_CellValueChanged branches on the edited column's field name.
' The shared flag xCellValueChangedStart is set around its own SetRowCellValue writes, so the
' events those writes raise return at once instead of running the branches again.
' xDescriptionDirty, kept by the TDescription branch, decides whether a security pick may
' overwrite the description. Control34 picks the actions whose amount skips the price/quantity
' check, and eRecalculationType carries the fTransactionA dialog's choice into the Amount branch.
Imports Sw.cSys
Imports Sw.cData
Imports DevExpress.Utils
Imports DevExpress.Data
Imports MSFL

Partial Public Class fTransaction
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub gv_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gv.CellValueChanged
        ' Any exception ends the handler with a message. Values already written stay set, and the
        ' steps after the failing line are skipped.
        Try
            ' The grid raises this event for the form's own writes too, and returning here keeps
            ' such a write from restarting the branch logic.
            If xCellValueChangedStart Then
                Exit Sub
            End If

            ' The action ID is read after the edit, so in the lnkActionID branch it is already the
            ' new action; a row with no action makes ToString throw, and the catch reports it.
            Dim rowstatus As String = gv.GetRowCellValue(e.RowHandle, collnkActionID).ToString

            Select Case e.Column.FieldName
                Case "lnkPFID"
                    If e.Value IsNot Nothing Then
                        ' The portfolio's currency is written under the guard, so the lnkCurID
                        ' branch below does not run for this write.
                        Dim curid As Long = CLng(Dlookup("lnkCurID", "tblPortfolio", "PFID=" & e.Value))
                        xCellValueChangedStart = True
                        gv.SetRowCellValue(e.RowHandle, collnkCurID, curid)
                        xCellValueChangedStart = False
                    End If
                Case "lnkActionID"
                    Select Case gv.GetRowCellValue(e.RowHandle, collnkActionID)
                        ' These actions become cash rows: security 0, description CASH, price
                        ' factor 1.
                        Case 3, 4, 26, 27, 28, 40, 42, 45
                            xCellValueChangedStart = True
                            gv.SetRowCellValue(e.RowHandle, collnkSID, 0)
                            gv.SetRowCellValue(e.RowHandle, colTDescription, "CASH")
                            gv.SetRowCellValue(e.RowHandle, colsPriceFactor, 1)
                            xCellValueChangedStart = False
                        Case 43 'Note Text
                            xCellValueChangedStart = True
                            ' Note rows get security -1, against 0 for cash rows.
                            gv.SetRowCellValue(e.RowHandle, collnkSID, -1)
                            gv.SetRowCellValue(e.RowHandle, colTDescription, "Note Text")
                            gv.SetRowCellValue(e.RowHandle, colsPriceFactor, 1)
                            xCellValueChangedStart = False
                        Case Else
                    End Select
                    ' FieldLock runs for every action, including those the Select leaves alone.
                    FieldLock(cIntX(rowstatus), e.RowHandle)
                Case "lnkSID"
                    xCellValueChangedStart = True
                    ' Description and price factor come from the lookup editor's selected row;
                    ' when no LookUpEdit is the active editor, as with a value written from code,
                    ' the branch ends here.
                    Dim look As DevExpress.XtraEditors.LookUpEdit = TryCast(gv.ActiveEditor, DevExpress.XtraEditors.LookUpEdit)
                    If look Is Nothing Then
                        xCellValueChangedStart = False
                        Exit Sub
                    End If
                    ' A description typed by the user is kept, and the lookup's description then
                    ' only fills an empty cell.
                    If Not xDescriptionDirty Then
                        gv.SetRowCellValue(e.RowHandle, colTDescription, look.GetColumnValue("Description"))
                    Else
                        If Not look.GetColumnValue("Description").Equals("") And gv.GetRowCellValue(e.RowHandle, colTDescription).ToString.Equals("") Then
                            gv.SetRowCellValue(e.RowHandle, colTDescription, look.GetColumnValue("Description"))
                        End If
                    End If
                    ' PriceFactor is copied unless the lookup holds an empty string for it.
                    If Not look.GetColumnValue("PriceFactor").Equals("") Then
                        gv.SetRowCellValue(e.RowHandle, colsPriceFactor, look.GetColumnValue("PriceFactor"))
                    End If
                    ' The guard is dropped before FieldLock, and the lock is redone only for
                    ' actions 3 and 4.
                    xCellValueChangedStart = False
                    If gv.GetRowCellValue(e.RowHandle, collnkActionID) = 3 Or gv.GetRowCellValue(e.RowHandle, collnkActionID) = 4 Then
                        FieldLock(cIntX(rowstatus), e.RowHandle)
                    End If
                Case "Amount"
                    ' Actions accepted by Control34 skip this check. For the rest, when both cells
                    ' are filled and quantity × price differs from the amount, the user picks what
                    ' to derive. Example: quantity 10, price 25 and amount 240 differ, since 10 ×
                    ' 25 = 250.
                    If Not Control34(e) Then
                        If Not gv.GetRowCellValue(e.RowHandle, colQuantity).ToString.Equals("") Then
                            If Not gv.GetRowCellValue(e.RowHandle, colPrice).ToString.Equals("") Then
                                If gv.GetRowCellValue(e.RowHandle, colQuantity) * gv.GetRowCellValue(e.RowHandle, colPrice) <> gv.GetRowCellValue(e.RowHandle, colAmount) Then
                                    Dim dlg As New fTransactionA
                                    dlg.ShowDialog()
                                    dlg.Dispose()

                                    Select Case xRecalculationType
                                        Case eRecalculationType.Amount
                                            ' Example: amount 1000 over quantity 3 gives price
                                            ' 333.33, rounded to two places; a zero quantity
                                            ' throws and the catch reports it.
                                            Dim newamount As Decimal = Math.Round(cDecX(gv.GetRowCellValue(e.RowHandle, colAmount)) / cDecX(gv.GetRowCellValue(e.RowHandle, colQuantity)), 2)
                                            ' This write is not guarded, so the event for the
                                            ' Price column runs this handler again and reaches
                                            ' Calculation through the Case Else branch.
                                            gv.SetRowCellValue(e.RowHandle, colPrice, newamount)
                                            'NetAmount Stays The Same
                                        Case eRecalculationType.Quantity
                                            ' Example: amount 1000 at price 250 gives quantity 4.
                                            Dim newQuantity As Decimal = Math.Round(cDecX(gv.GetRowCellValue(e.RowHandle, colAmount)) / cDecX(gv.GetRowCellValue(e.RowHandle, colPrice)), 2)
                                            gv.SetRowCellValue(e.RowHandle, colQuantity, newQuantity)
                                            'NetAmount Stays The Same
                                        Case eRecalculationType.Price
                                            ' Price × quantity, for example 25 × 10 = 250, is
                                            ' written to Amount. The unguarded write re-enters the
                                            ' Amount branch, where the product now matches and no
                                            ' dialog appears.
                                            Dim newPrice As Decimal = Math.Round(cDecX(gv.GetRowCellValue(e.RowHandle, colPrice)) * cDecX(gv.GetRowCellValue(e.RowHandle, colQuantity)), 2)
                                            gv.SetRowCellValue(e.RowHandle, colAmount, newPrice)
                                        ' None leaves all three cells as entered.
                                        Case eRecalculationType.None
                                    End Select

                                End If
                            End If
                        End If
                    End If
                    xCellValueChangedStart = True
                    ' Calculation runs on every Amount edit, whether or not the dialog was shown.
                    Calculation(cIntX(rowstatus), e)
                    xCellValueChangedStart = False
                Case "lnkCurID"
                    xCellValueChangedStart = True
                    ' An empty currency resets the guard before leaving, so later edits are not
                    ' ignored.
                    If e.Value Is Nothing Then
                        xCellValueChangedStart = False
                        Exit Sub
                    End If
                    ' The row's currency code picks the rate path: base USD, row USD under another
                    ' base, row equal to the base, or a cross rate.
                    Dim curStartRow As String = Dlookup("Currency", "vCurrency", "CurID=" & e.Value).ToString
                    If BaseCurrency.Equals("USD") Then
                        If curStartRow.Equals("USD") Then
                            gv.SetRowCellValue(e.RowHandle, colXRate, 1)
                            gv.SetRowCellValue(e.RowHandle, colAmountBase, cDecX(gv.GetRowCellValue(e.RowHandle, colAmount)))
                        Else
                            ' The currency ID serves as the XRID key here; the USD rate times
                            ' Amount gives AmountBase, for example 1.1 × 500 = 550.
                            Dim xr As Double = CDbl(Dlookup("XRUSD", "tblXRate", "XRID=" & e.Value))
                            gv.SetRowCellValue(e.RowHandle, colXRate, xr)
                            gv.SetRowCellValue(e.RowHandle, colAmountBase, xr * Convert.ToDouble(cDecX(gv.GetRowCellValue(e.RowHandle, colAmount))))
                        End If
                    Else
                        If curStartRow.Equals("USD") Then
                            Dim dtXRate As DataTable = ExecSqlDT("Select XRUSD,LastUpdateSrc,XRID from tblXRate where XR='" & Replace(BaseCurrency(), "'", "''") & "'")
                            ' With no rate row for the base currency, XRate and AmountBase are
                            ' both set to 0.
                            If dtXRate.Rows.Count = 0 Then
                                gv.SetRowCellValue(e.RowHandle, colXRate, 0)
                                gv.SetRowCellValue(e.RowHandle, colAmountBase, 0)
                            Else
                                Dim xRate As Double = CDbl(dtXRate.Rows(0).Item(0))
                                'LastUpdateSource
                                If Not dtXRate.Rows(0).Item(1).ToString.Equals("") And Not dtXRate.Rows(0).Item(2).ToString.Equals("") Then
                                    ' The inverse flag column depends on the rate's last update
                                    ' source: MS_Inverse for one named source, Y_Inverse for any
                                    ' other.
                                    Dim boolInverse As Boolean = CBool(ExecSqlScalar("Select " & IIf(dtXRate.Rows(0).Item(1).Equals("MetaStock"), "MS_Inverse", "Y_Inverse") & " from tblXRate where XRID=" & dtXRate.Rows(0).Item(2)))
                                    Dim xr As Double = CDbl(dtXRate.Rows(0).Item(0))
                                    If boolInverse Then
                                        ' Example: a stored rate of 1.25 flagged inverse becomes
                                        ' 0.8, rounded to four places.
                                        xr = Math.Round(1 / xr, 4)
                                    End If
                                    gv.SetRowCellValue(e.RowHandle, colXRate, xr)
                                    gv.SetRowCellValue(e.RowHandle, colAmountBase, xr * Convert.ToDouble(cDecX(gv.GetRowCellValue(e.RowHandle, colAmount))))
                                Else
                                    ' A rate row lacking a source or an ID sets the rate and the
                                    ' base amount to 0.
                                    gv.SetRowCellValue(e.RowHandle, colXRate, 0)
                                    gv.SetRowCellValue(e.RowHandle, colAmountBase, 0)
                                End If
                            End If

                        Else
                            If curStartRow.Equals(BaseCurrency) Then
                                gv.SetRowCellValue(e.RowHandle, colXRate, 1)
                                gv.SetRowCellValue(e.RowHandle, colAmountBase, cDecX(gv.GetRowCellValue(e.RowHandle, colAmount)))
                            Else 'convert cur/usd to cur/basecur
                                ' The cross rate is the row currency's USD rate times the base
                                ' currency's rate, for example 2 × 0.5 = 1.
                                Dim xr As Double = CDbl(Dlookup("XRUSD", "tblXRate", "XRID=" & e.Value))
                                Dim xrBase As Double = CDbl(Dlookup("XRUSD", "tblXRate", "XR='" & Replace(BaseCurrency(), "'", "''") & "'"))
                                xr *= xrBase
                                gv.SetRowCellValue(e.RowHandle, colXRate, xr)
                                gv.SetRowCellValue(e.RowHandle, colAmountBase, xr * Convert.ToDouble(cDecX(gv.GetRowCellValue(e.RowHandle, colAmount))))
                            End If
                        End If
                    End If
                    xCellValueChangedStart = False
                Case "TDescription"
                    ' The flag records whether the description holds text. Nothing and an empty
                    ' string both clear it, which lets the next security pick overwrite the
                    ' description.
                    If Not e.Value Is Nothing Then
                        If e.Value.ToString.Equals("") Then
                            xDescriptionDirty = False
                        Else
                            xDescriptionDirty = True
                        End If
                    Else
                        xDescriptionDirty = False
                    End If
                Case Else
                    ' Any other column recomputes the row through Calculation, guarded so that its
                    ' own writes do not come back here.
                    xCellValueChangedStart = True
                    Calculation(cIntX(rowstatus), e)
                    xCellValueChangedStart = False
            End Select
        Catch ex As Exception
            ' Resetting the guard here keeps a failure inside a guarded section from leaving every
            ' later edit ignored.
            xCellValueChangedStart = False
            Sw.SwHata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the row's action is in the fixed list, which exempts it from the Amount
    ''' check. It returns False for other actions, for a missing action and when reading the cell
    ''' throws.
    ''' </summary>
    Private Function Control34(ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) As Boolean
        Try
            If Not gv.GetRowCellValue(e.RowHandle, collnkActionID) Is Nothing Then 'Need to add this because the grid event handles this even if a column is not in the grid
                Select Case gv.GetRowCellValue(e.RowHandle, collnkActionID)
                    Case 3, 4, 11, 12, 15, 16, 17, 19, 20, 21, 24, 25, 26, 27, 28, 40, 42, 43, 44, 45, 46, 47
                        Return True
                End Select
            End If
        Catch ex As Exception
        End Try
        Return False
    End Function


End Class

''' <summary>
''' fTransactionA's choices (rgC) as gv_CellValueChanged reads them: 1 Price (recommended) takes
''' the Amount case, which derives the price; 2 derives the quantity; 3 Total Amount takes the
''' Price case, which derives the amount; 4 Commission/Fee leaves the row as entered.
''' </summary>
Public Enum eRecalculationType
    ''' <summary>
    ''' Values start at 1, so a value of 0, this type's default, matches no member and the Select in
    ''' the Amount branch then changes nothing.
    ''' </summary>
    Amount = 1
    Quantity = 2
    Price = 3
    None = 4
End Enum
