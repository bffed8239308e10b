' Builds a period performance report for the checked portfolios between two holding snapshots
' chosen in tStart and tEnd. The search handler turns the snapshots into the form-level StartDate
' and EndDate strings. Each x routine then copies matching tblTransaction rows into its own report
' table, sets a signed amount column and deletes the rows left at zero. Those routines read
' StartDate, EndDate and SelPFs directly, so the dates must be set before they run. The handler
' then refills the bound datasets and sums their amount columns into the income, expense, balance
' and profit editors.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraCharts

Partial Public Class fRep
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            ' Only the end snapshot is required; an empty start means the report runs from the
            ' first transaction.
            If tEnd.Text.Equals("") Then Sw.SwMsgE("Please type parameters!") : Exit Sub
            Dim sDate As Date
            If Not tStart.Text.Equals("") And Not tEnd.Text.Equals("") Then
                ' The two editors hold tblH snapshot IDs, so equal IDs are rejected before any
                ' date lookup.
                If tStart.EditValue = tEnd.EditValue Then Sw.SwMsgE("Please select different dates!") : Exit Sub
                sDate = Convert.ToDateTime(Sw.ExecSqlScalar("Select HDate from tblH where HID=" & tStart.EditValue))
                Dim eDate As Date = Convert.ToDateTime(Sw.ExecSqlScalar("Select HDate from tblH where HID=" & tEnd.EditValue))
                If sDate >= eDate Then Sw.SwMsgE("End Date must be greater then Start Date!") : Exit Sub
                ' The period starts the day after the start snapshot, so transactions dated on
                ' that snapshot day fall outside it.
                sDate = sDate.AddDays(1)
            End If
            Cursor = Cursors.WaitCursor
            Dim rwSF As String = ""
            Dim rwEnd As String = ""
            ResetDB()
            Dim cotPF As Long
            ' Only report type 1 is computed; for any other value nothing more happens after
            ' ResetDB.
            Select Case rgRT.EditValue
                Case 1
                    ' Appending 23:59:59 keeps every transaction on the end snapshot's day inside
                    ' the BETWEEN range.
                    EndDate = Sw.SqlTar(tEnd.GetColumnValue("HDate")) & " 23:59:59"
                    If tStart.Text.Equals("") Then
                        tOBal.EditValue = 0
                        tPPUCG.EditValue = 0
                        ' With no start snapshot the opening balance and prior gain are zero and
                        ' the range begins at the earliest transaction date.
                        StartDate = Sw.ExecSqlScalar("Select min(TDate) from tblTransaction")
                    Else
                        StartDate = Sw.SqlTar(sDate)
                        cotPF = 0
                        ' The count runs over every item, index 0 included, and is used only to
                        ' test whether all items are checked.
                        For r As Integer = 0 To lstPF.ItemCount - 1
                            If lstPF.GetItemChecked(r) = True Then cotPF += 1
                        Next
                        ' When all portfolios are checked the snapshot's own totals are used;
                        ' otherwise BaseValue and Gain are summed from both position tables for
                        ' the checked names only.
                        If lstPF.ItemCount = cotPF Then
                            tOBal.EditValue = Sw.cDecX(Sw.ExecSqlScalar("Select BaseValue from tblH where HID=" & tStart.EditValue))
                            tPPUCG.EditValue = Sw.cDecX(Sw.ExecSqlScalar("Select Gain from tblH where HID=" & tStart.EditValue))
                        Else
                            tOBal.EditValue = Sw.cDecX(Sw.ExecSqlScalar("Select sum(BaseValue) from tblH_PositionG where Portfolio in (" & SelPFnames() & ") and lnkHID=" & tStart.EditValue)) + Sw.cDecX(Sw.ExecSqlScalar("Select sum(BaseValue) from tblH_Position where Portfolio in (" & SelPFnames() & ") and lnkHID=" & tStart.EditValue))
                            tPPUCG.EditValue = Sw.cDecX(Sw.ExecSqlScalar("Select sum(Gain) from tblH_Position where Portfolio in (" & SelPFnames() & ") and lnkHID=" & tStart.EditValue)) + Sw.cDecX(Sw.ExecSqlScalar("Select sum(Gain) from tblH_PositionG where Portfolio in (" & SelPFnames() & ") and lnkHID=" & tStart.EditValue))
                        End If
                    End If
                    ' The routines write the report tables that the Fill calls below load, so they
                    ' must run first; any error they rethrow lands in the Catch below.
                    xTransfert()
                    xDiv()
                    xInt()
                    xOI()
                    xExp()
                    xFee()
                    xFT()
                    xTax()
                    xComm()
                    xOF()
                    xCG()
                    xAI()
                    xCBA()
                    TblR_TransferTableAdapter.Fill(DsR_Transfer.tblR_Transfer)
                    TblR_DivTableAdapter.Fill(DsR_Div.tblR_Div)
                    TblR_IntTableAdapter.Fill(DsR_Int.tblR_Int)
                    TblR_OITableAdapter.Fill(DsR_OI.tblR_OI)
                    TblR_ExpTableAdapter.Fill(DsR_Exp.tblR_Exp)
                    TblR_FeeTableAdapter.Fill(DsR_Fee.tblR_Fee)
                    TblR_FTTableAdapter.Fill(DsR_FT.tblR_FT)
                    TblR_TaxTableAdapter.Fill(DsR_Tax.tblR_Tax)
                    TblR_CommTableAdapter.Fill(DsR_Comm.tblR_Comm)
                    TblR_OFTableAdapter.Fill(DsR_OF.tblR_OF)
                    ' Realized and unrealized gains share tblR_CG and are told apart by the Type
                    ' filter in the sums further down.
                    TblR_CGTableAdapter.FillByR(DsR_CG.tblR_CG)
                    TblR_CGTableAdapter1.Fill(DsR_CGU.tblR_CG)
                    TblR_AccIntTableAdapter.Fill(DsR_AccInt.tblR_AccInt)
                    TblR_CBATableAdapter.Fill(DsR_CBA.tblR_CBA)
                    tTF.EditValue = Sw.cDecX(Sw.Dsum("TrAmt", "tblR_Transfer", ""))

                    ' Adjusted base: transfers 1000 plus opening balance 50000 minus prior gain
                    ' 2000 gives 49000, the divisor for the percentages.
                    tEB.EditValue = Sw.cDecX(tTF.EditValue) + Sw.cDecX(tOBal.Value) - Sw.cDecX(tPPUCG.EditValue)
                    tDividend.EditValue = Sw.cDecX(Sw.Dsum("DivAmt", "tblR_Div", ""))
                    tInterest.EditValue = Sw.cDecX(Sw.Dsum("IntAmt", "tblR_Int", ""))
                    tOtherIncome.EditValue = Sw.cDecX(Sw.Dsum("OIAmt", "tblR_OI", ""))
                    tExpense.EditValue = Sw.cDecX(Sw.Dsum("ExpAmt", "tblR_Exp", ""))
                    tFee.EditValue = Sw.cDecX(Sw.Dsum("FeeAmt", "tblR_Fee", ""))
                    tTradComm.EditValue = Sw.cDecX(Sw.Dsum("CommAmt", "tblR_Comm", ""))
                    tTradOF.EditValue = Sw.cDecX(Sw.Dsum("OFAmt", "tblR_OF", ""))
                    tCapGain.EditValue = Sw.cDecX(Sw.Dsum("GainLoss", "tblR_CG", "Type='R'"))
                    tUCG.EditValue = Sw.cDecX(Sw.Dsum("GainLoss", "tblR_CG", "Type='U'"))
                    tAccInt.EditValue = Sw.cDecX(Sw.Dsum("AccInt", "tblR_AccInt", ""))
                    tTaxes.EditValue = Sw.cDecX(Sw.Dsum("TaxAmt", "tblR_Tax", ""))
                    tCBA.EditValue = Sw.cDecX(Sw.Dsum("CBAAmt", "tblR_CBA", ""))
                    xtc.Visible = True
                    tp1.PageVisible = True
                    tp2.PageVisible = True
                    tp3.PageVisible = True
                    tp4.PageVisible = True
                    tp6.PageVisible = True
                    tp7.PageVisible = True
                    tp8.PageVisible = True
                    tp9.PageVisible = True
                    tp11.PageVisible = True
                    tp12.PageVisible = True
                    tp13.PageVisible = True
                    tp14.PageVisible = True

                    ' Income counts both realized and unrealized capital gains alongside
                    ' dividends, interest and other income.
                    tTotIncome.EditValue = Sw.cDecX(tDividend.EditValue) + Sw.cDecX(tInterest.EditValue) + Sw.cDecX(tUCG.EditValue) + Sw.cDecX(tCapGain.EditValue) + Sw.cDecX(tOtherIncome.EditValue)
                    tExpenseST.EditValue = Sw.cDecX(tExpense.EditValue) + Sw.cDecX(tFee.EditValue)
                    tTotExp.EditValue = Sw.cDecX(tExpenseST.EditValue) + Sw.cDecX(tTaxes.EditValue)
                    ' tProf1 subtracts expenses and fees only; tProf2 also subtracts taxes.
                    tProf1.EditValue = Sw.cDecX(tTotIncome.EditValue) - Sw.cDecX(tExpenseST.EditValue)
                    tProf2.EditValue = Sw.cDecX(tTotIncome.EditValue) - Sw.cDecX(tTotExp.EditValue)
                    tEndBalance.EditValue = Sw.cDecX(tEB.EditValue) + Sw.cDecX(tCBA.EditValue) + Sw.cDecX(tProf2.EditValue)
                    ' A zero base would make the division below fail, so both percentages are set
                    ' to 0 instead.
                    If Sw.cDecX(tEB.EditValue) = 0 Then
                        tProf1P.EditValue = 0
                        tProf2P.EditValue = 0
                    Else
                        ' The ratio is rounded to four places before scaling, e.g. 1234 / 49000 =
                        ' 0.025183 becomes 0.0252, shown as 2.52.
                        tProf1P.EditValue = Math.Round(Sw.cDecX(tProf1.EditValue) / Sw.cDecX(tEB.EditValue), 4) * 100
                        tProf2P.EditValue = Math.Round(Sw.cDecX(tProf2.EditValue) / Sw.cDecX(tEB.EditValue), 4) * 100
                    End If


                Case 2
            End Select
        Catch ex As Exception
            ' The cursor is reset here before the error message appears; Finally resets it again
            ' on every path.
            Cursor = Cursors.Default
            Sw.SwHata(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Builds a comma-separated list of checked item values for SQL IN clauses; the loop starts at
    ''' index 1, so item 0 is never read, and an empty string is returned when nothing is checked or
    ''' an error occurs.
    ''' </summary>
    Private Function SelPFs() As String
        Try
            Dim rwSF As String = ""
            For i As Integer = 1 To lstPF.ItemCount - 1
                If lstPF.GetItemChecked(i) = True Then
                    rwSF &= lstPF.GetItemValue(i) & ","
                End If
            Next
            ' Drops the trailing comma left by the loop, e.g. "5,9," becomes "5,9".
            If rwSF.Length > 0 Then rwSF = rwSF.Substring(0, rwSF.Length - 1)
            Return rwSF
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Same as SelPFs but uses item text, each wrapped in single quotes with embedded quotes
    ''' doubled, e.g. A'B becomes 'A''B'.
    ''' </summary>
    Private Function SelPFnames() As String
        Try
            Dim rwSF As String = ""
            For i As Integer = 1 To lstPF.ItemCount - 1
                If lstPF.GetItemChecked(i) = True Then
                    rwSF &= "'" & lstPF.GetItemText(i).Replace("'", "''") & "',"
                End If
            Next
            If rwSF.Length > 0 Then rwSF = rwSF.Substring(0, rwSF.Length - 1)
            Return rwSF
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Copies transfer-type transactions in the period into tblR_Transfer with TrAmt at 0, then
    ''' gives TrAmt its signed value through the update statements.
    ''' </summary>
    Private Sub xTransfert()
        Try
            ' Action IDs selected by this routine; the updates below test ActionID against some of
            ' these values.
            Dim ActTypes As String = "3,4,7,8,15,19,42"
            Dim Sq As String = "Insert into tblR_Transfer (TDate,PF,Action,Symbol,Qty,Price,Comm,AccInt,OFee,Tax,XRate,Amt,BaseAmt,TrAmt,ActionID,Cur)" & _
                                "Select TDate,Portfolio,ActionName,Symbol,Quantity,t.Price,Fee,AccruedInt,OtherFee,TaxWithHeld,XRate,Amount,AmountBase,0,t.lnkActionID,c.Currency " & _
                                "from tblTransaction t " & _
                                "left join tblPortfolio p on t.lnkPFID = p.PFID " & _
                                " left join tblAction a on t.lnkActionID = a.ActionID " & _
                                " left join tblSecurity s on t.lnkSID = s.SID " & _
                                " left join vCurrency c on t.lnkCurID = c.CurID " & _
                                " where TDate between '" & StartDate & "' and '" & EndDate & "' and lnkActionID in (" & ActTypes & ") and t.lnkPFID in (" & SelPFs() & ");" & _
                                "Update tblR_Transfer set TrAmt=BaseAmt*-1 where ActionID=3 and Symbol<>'CASH';" & _
                                "Update tblR_Transfer set TrAmt=BaseAmt where ActionID in (3,4);" & _
                                "Update tblR_Transfer set TrAmt=BaseAmt*-1 where TrAmt=0"
            ' The updates run in order, so rows with action 3 or 4 end with TrAmt equal to
            ' BaseAmt, while every other row, still 0, takes the negated BaseAmt, e.g. 250 becomes
            ' -250. Rows whose BaseAmt is 0 or null stay unset and are removed here.
            Sq = Sq & ";Delete from tblR_Transfer where TrAmt=0 or TrAmt is null"
            ' The insert, updates and delete go to the database as one batch separated by
            ' semicolons.
            Sw.ExecSql(Sq)
        Catch ex As Exception
            ' Rethrown so the search handler's Catch reports the error and the rest of the report
            ' is skipped.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Dividend rows take DivAmt straight from AmountBase, so no sign updates follow the insert.
    ''' </summary>
    Private Sub xDiv()
        Try
            Dim ActTypes As String = "16,17,18,19"
            Dim Sq As String = "Insert into tblR_Div (TDate,PF,Action,Symbol,Qty,Price,Comm,AccInt,OFee,Tax,XRate,Amt,BaseAmt,DivAmt,ActionID,Cur)" & _
                                "Select TDate,Portfolio,ActionName,Symbol,Quantity,t.Price,Fee,AccruedInt,OtherFee,TaxWithHeld,XRate,Amount,AmountBase,AmountBase,t.lnkActionID,c.Currency " & _
                                "from tblTransaction t " & _
                                "left join tblPortfolio p on t.lnkPFID = p.PFID " & _
                                " left join tblAction a on t.lnkActionID = a.ActionID " & _
                                " left join tblSecurity s on t.lnkSID = s.SID " & _
                                " left join vCurrency c on t.lnkCurID = c.CurID " & _
                                " where TDate between '" & StartDate & "' and '" & EndDate & "' and lnkActionID in (" & ActTypes & ") and t.lnkPFID in (" & SelPFs() & ")"

            ' Drops rows that contribute nothing to the dividend total.
            Sq = Sq & ";Delete from tblR_Div where DivAmt=0 or DivAmt is null"
            Sw.ExecSql(Sq)
        Catch ex As Exception
            Throw
        End Try

    End Sub


    ''' <summary>
    ''' Interest rows take the listed action IDs plus actions 3 and 4 when a security is linked,
    ''' then IntAmt is set per action group.
    ''' </summary>
    Private Sub xInt()
        Try
            Dim ActTypes As String = "1,2,7,8,9,10,11,12,13,15,22,23"
            ' IntAmt is left unset by the insert; BaseAmt is used for one group, AccInt times
            ' XRate for another and its negation for a third, e.g. AccInt 10 at XRate 1.5 gives 15
            ' or -15.
            Dim Sq As String = "Insert into tblR_Int (TDate,PF,Action,Symbol,Qty,Price,Comm,AccInt,OFee,Tax,XRate,Amt,BaseAmt,ActionID,Cur)" & _
                                "Select TDate,Portfolio,ActionName,Symbol,Quantity,t.Price,Fee,AccruedInt,OtherFee,TaxWithHeld,XRate,Amount,AmountBase,t.lnkActionID,c.Currency " & _
                                "from tblTransaction t " & _
            "left join tblPortfolio p on t.lnkPFID = p.PFID " & _
            " left join tblAction a on t.lnkActionID = a.ActionID " & _
            " left join tblSecurity s on t.lnkSID = s.SID " & _
            " left join vCurrency c on t.lnkCurID = c.CurID " & _
                                " where TDate between '" & StartDate & "' and '" & EndDate & "' " & _
                                " and (lnkActionID in (" & ActTypes & ") or (lnkActionID in (3,4) and lnkSID<>0)) and t.lnkPFID in (" & SelPFs() & ")" & _
                                ";Update tblR_Int set IntAmt=BaseAmt where ActionID in (11,12,13,15)" & _
                                ";Update tblR_Int set IntAmt=AccInt*XRate where ActionID in (2,3,8,9,22,45,46)" & _
                                ";Update tblR_Int set IntAmt=-AccInt*XRate where ActionID in (1,4,7,10,23,40,42)"
            ' Rows whose action matched none of the updates keep an unset IntAmt and are deleted
            ' with the zero rows.
            Sq = Sq & ";Delete from tblR_Int where IntAmt=0 or IntAmt is null"
            ' Like the other routines, runs as one batch and rethrows any failure to the search
            ' handler.
            Sw.ExecSql(Sq)
        Catch ex As Exception
            Throw
        End Try

    End Sub

End Class
