' Rebuilds running balances on the rows of tblTransaction for one portfolio by replaying each
' security's transactions in order and writing the results back. CalculateShares handles either
' one given security or every distinct security found in the portfolio. For each security it keeps
' a running share quantity. When the security id is nonzero it also keeps a running cost, a
' base-currency cost and an average cost per share for each. Each row is updated as soon as it is
' visited, and the totals carry over in memory from one row to the next.
Partial Public Class fTransaction
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub CalculateShares(ByVal pPFID As Long, Optional ByVal xSID As Long = 0)
        Try
            Dim StrSql As String = ""
            ' A nonzero xSID becomes a one-row table holding only that id, so both modes share the
            ' same loop below.
            If xSID <> 0 Then StrSql = "Select " & xSID & " as lnkSID" Else StrSql = "Select distinct lnkSID from tblTransaction where lnkPFID=" & pPFID
            Dim StockTab As DataTable = Sw.ExecSqlDT(StrSql)
            If StockTab.Rows.Count > 0 Then
                Dim intSID As Long
                For i As Integer = 0 To StockTab.Rows.Count - 1
                    intSID = StockTab.Rows(i)(0)
                    ' Ordering by TDate, then OrderNo, fixes the replay order that the running
                    ' totals depend on. Columns used below by index are 0 TID, 1 Amount, 2
                    ' Quantity, 3 lnkActionID, 4 lnkSID, 5 AccruedInt, 6 AmountBase and 7 XRate.
                    Dim SQLStr As String = "Select TID,Amount,Quantity,lnkActionID,lnkSID,AccruedInt,AmountBase,XRate from tblTransaction where lnkPFID=" & pPFID & " and lnkSID=" & intSID & " order by TDate,OrderNo"
                    Dim TransTab As DataTable = Sw.ExecSqlDT(SQLStr)
                    Dim numQty, numCost, numAvgCost, numCostB, numAvgCostB As Decimal
                    ' The totals reset for each security, so balances never leak from one security
                    ' into the next.
                    numQty = 0
                    numCost = 0
                    numCostB = 0
                    numAvgCost = 0
                    numAvgCostB = 0
                    If TransTab.Rows.Count > 0 Then
                        For j As Integer = 0 To TransTab.Rows.Count - 1
                            ' Action ids 42, 43 and 47 leave the quantity unchanged, although the
                            ' cost blocks below still see them.
                            If TransTab(j)(3) = 43 Or TransTab(j)(3) = 42 Or TransTab(j)(3) = 47 Then ' Split
                                'do nothing
                            ElseIf (TransTab(j)(3) = 4 And Not Sw.cIntX(TransTab(j)(4)) = 0) Or TransTab(j)(3) = 21 Then
                                ' Action 4 with a nonzero column 4, or action 21, always reduces
                                ' the quantity.
                                numQty = numQty - Sw.cDecX(TransTab(j)(2))
                            Else
                                ' In the other cases the sign depends on the amount or the action.
                                ' For example, amount -1000 with quantity 10 adds 10, while action
                                ' 9 with amount 500 and quantity 5 subtracts 5.
                                If Sw.cDecX(TransTab(j)(1)) < 0 Or TransTab(j)(3) = 3 Or TransTab(j)(3) = 4 Or TransTab(j)(3) = 18 Or TransTab(j)(3) = 13 Or TransTab(j)(3) = 20 Then 'Sell
                                    numQty = numQty + Sw.cDecX(TransTab(j)(2))
                                Else
                                    numQty = numQty + (Sw.cDecX(TransTab(j)(2)) * -1)
                                End If
                            End If
                            ' The full cost tracking applies when a specific security was
                            ' requested.
                            If Not xSID = 0 And Not intSID = 0 Then
                                Dim blnCalc As Boolean
                                Select Case TransTab(j)(3)
                                    Case 1, 3, 7, 13, 18, 44 'Cash In Cash Out
                                        blnCalc = True
                                        ' For example, amount -1000, accrued 20, base amount -900
                                        ' and rate 0.9 add 980 to numCost and 900 - 18 = 882 to
                                        ' numCostB.
                                        numCost = numCost + Math.Abs(Sw.cDecX(TransTab(j)(1))) - Sw.cDecX(TransTab(j)(5))
                                        numCostB = numCostB + Math.Abs(Sw.cDecX(TransTab(j)(6))) - (Sw.cDecX(TransTab(j)(5)) * Sw.cDecX(TransTab(j)(7)))
                                    Case 2, 4, 8 ' Bought
                                        blnCalc = True
                                        ' The quantity was already updated above, but numAvgCost
                                        ' still holds the previous row's average, so this removes
                                        ' cost at the old average.
                                        numCost = numCost - (numAvgCost * Sw.cDecX(TransTab(j)(2)))
                                        numCostB = numCostB - (numAvgCostB * Sw.cDecX(TransTab(j)(2)))
                                    Case 10, 23 'Interest Gain
                                        blnCalc = True
                                        numCost = numCost + (numAvgCost * Sw.cDecX(TransTab(j)(2)))
                                        numCostB = numCostB + (numAvgCostB * Sw.cDecX(TransTab(j)(2)))
                                    Case 9, 22 ' Sold Amount, Share, Price give
                                        blnCalc = True
                                        ' Here Abs wraps the amount minus accrued interest, unlike
                                        ' the base-currency line, which takes Abs of each part.
                                        numCost = numCost - Math.Abs(Sw.cDecX(TransTab(j)(1)) - Sw.cDecX(TransTab(j)(5)))
                                        numCostB = numCostB - (Math.Abs(Sw.cDecX(TransTab(j)(6))) - (Math.Abs(Sw.cDecX(TransTab(j)(5))) * Sw.cDecX(TransTab(j)(7))))
                                    ' These actions change no cost but still trigger the average
                                    ' recalculation below.
                                    Case 20, 21
                                        blnCalc = True
                                    Case Else
                                        blnCalc = False
                                        ' do nothing
                                End Select
                                ' The average is recomputed only after the cost changes. A zero
                                ' quantity resets it to 0, which also avoids dividing by zero. For
                                ' example, a cost of 980 over 10 shares gives 98.
                                If blnCalc Then
                                    If Not numQty = 0 Then
                                        numAvgCost = Math.Abs(numCost / numQty)
                                        numAvgCostB = Math.Abs(numCostB / numQty)
                                    Else
                                        numAvgCost = 0
                                        numAvgCostB = 0
                                    End If
                                End If
                                ' Replacing commas with dots keeps the decimal literals valid SQL
                                ' when the current culture writes a comma as the decimal
                                ' separator.
                                SQLStr = "Update tblTransaction set ShareBal=" & numQty.ToString.Replace(",", ".") & ",AmtBal=" & numCost.ToString.Replace(",", ".") & ",AvgCost=" & numAvgCost.ToString.Replace(",", ".") & ",AmtBalB=" & numCostB.ToString.Replace(",", ".") & ",AvgCostB=" & numAvgCostB.ToString.Replace(",", ".") & " where TID=" & TransTab(j)(0)
                                Sw.ExecSql(SQLStr)
                            ElseIf xSID = 0 And Not intSID = 0 Then
                                'Update StockBalance
                                Dim blnCalc As Boolean
                                ' This block repeats the cost cases above for the all-securities
                                ' mode, where intSID came from the distinct query.
                                Select Case TransTab(j)(3)
                                    Case 1, 3, 7, 13, 18, 44 'Cash In Cash Out
                                        blnCalc = True
                                        numCost = numCost + Math.Abs(Sw.cDecX(TransTab(j)(1))) - Sw.cDecX(TransTab(j)(5))
                                        numCostB = numCostB + Math.Abs(Sw.cDecX(TransTab(j)(6))) - (Sw.cDecX(TransTab(j)(5)) * Sw.cDecX(TransTab(j)(7)))
                                    Case 2, 4, 8 ' Bought
                                        blnCalc = True
                                        numCost = numCost - (numAvgCost * Sw.cDecX(TransTab(j)(2)))
                                        numCostB = numCostB - (numAvgCostB * Sw.cDecX(TransTab(j)(2)))
                                    Case 10, 23 'Interest Gain
                                        blnCalc = True
                                        numCost = numCost + (numAvgCost * Sw.cDecX(TransTab(j)(2)))
                                        numCostB = numCostB + (numAvgCostB * Sw.cDecX(TransTab(j)(2)))
                                    Case 9, 22 ' Sold Amount, Share, Price give
                                        blnCalc = True
                                        numCost = numCost - Math.Abs(Sw.cDecX(TransTab(j)(1)) - Sw.cDecX(TransTab(j)(5)))
                                        numCostB = numCostB - (Math.Abs(Sw.cDecX(TransTab(j)(6))) - (Math.Abs(Sw.cDecX(TransTab(j)(5))) * Sw.cDecX(TransTab(j)(7))))
                                    Case 20, 21
                                        blnCalc = True
                                    Case Else
                                        blnCalc = False
                                        ' do nothing
                                End Select
                                If blnCalc Then
                                    If Not numQty = 0 Then
                                        ' Dividing the absolute values gives the same magnitude as
                                        ' the absolute quotient used in the single-security
                                        ' branch.
                                        numAvgCost = Math.Abs(numCost) / Math.Abs(numQty)
                                        numAvgCostB = Math.Abs(numCostB) / Math.Abs(numQty)
                                    Else
                                        numAvgCost = 0
                                        numAvgCostB = 0
                                    End If
                                End If
                                SQLStr = "Update tblTransaction set ShareBal=" & numQty.ToString.Replace(",", ".") & ",AmtBal=" & numCost.ToString.Replace(",", ".") & ",AvgCost=" & numAvgCost.ToString.Replace(",", ".") & ",AmtBalB=" & numCostB.ToString.Replace(",", ".") & ",AvgCostB=" & numAvgCostB.ToString.Replace(",", ".") & " where TID=" & TransTab(j)(0)
                                Sw.ExecSql(SQLStr)
                            Else
                                ' Rows whose security id is 0 get only their share balance, with
                                ' no cost fields written.
                                SQLStr = "Update tblTransaction set ShareBal=" & numQty.ToString.Replace(",", ".") & " where TID=" & TransTab(j)(0)
                                Sw.ExecSql(SQLStr)
                            End If
                        Next
                    End If
                Next
            End If
        Catch ex As Exception
            ' The exception is rethrown unchanged. Rows updated before the failure keep their new
            ' balances.
            Throw
        End Try
    End Sub

End Class
