' Fills report tables tblR_CG, tblR_OI, tblR_CBA, tblR_Exp, tblR_Fee and tblR_FT from
' tblTransaction rows that fall between StartDate and EndDate and belong to the portfolios
' returned by SelPFs(). Each method builds its SQL as text and hands it to Sw.ExecSql, so all of
' them depend on the same form state: the date range, the portfolio selection and, in xCG, the
' holding chosen in tEnd. xCG writes realized gain rows (Type 'R') straight from transactions. It
' then adds one unrealized row (Type 'U') for each open position, priced from the end-date holding
' tables. The other methods copy the rows for one group of action IDs and then delete rows whose
' report amount is zero or null.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Partial Public Class fRep
  Inherits DevExpress.XtraEditors.XtraForm

  Private Sub xCG()
    Try
      Dim tActions, sSQL As String : Dim dt As DataTable
      tActions = "2,8,10,23" 'AccInt, Interest, PDivR, IncDivR
      ' Rows with actions 10 and 23 add accrued interest and flip the cost sign, and action 4
      ' negates the net amount. For example, action 2 with Amount 1000, AccruedInt 20, Quantity
      ' 10, XRate 1.5 and AvgCostB 90 gives Price 98, BaseSell 1470, BaseCost 900 and GainLoss
      ' 570.
      sSQL = "Insert into tblR_CG (Type,TDate,PF,Symbol,Qty,ShareBal,Price,Cost,lnkSID,lnkPFID,BaseSell,Cur,XRate,BaseCost,GainLoss) " & _
        "Select 'R',TDate,Portfolio,Symbol,Quantity,ShareBal, " & _
        "case when lnkActionID in (10,23) then (Amount+AccruedInt)/cast(Quantity as real) when lnkActionID=4 then -(Amount-AccruedInt)/cast(Quantity as real)  else (Amount-AccruedInt)/cast(Quantity as real) end, " & _
        "AvgCostB,lnkSID,lnkPFID, " & _
        "case when lnkActionID in (10,23) then (Amount+AccruedInt) when lnkActionID=4 then -(Amount-AccruedInt) else (Amount-AccruedInt) end * XRate, " & _
        "c.Currency,XRate, " & _
        "case when lnkActionID in (10,23) then -1 else 1 end * Quantity * AvgCostB  ," & _
        "( case when lnkActionID in (10,23) then (Amount+AccruedInt) when lnkActionID=4 then -(Amount-AccruedInt) else (Amount-AccruedInt) end * XRate ) - " & _
        "(case when lnkActionID in (10,23) then -1 else 1 end * Quantity * AvgCostB)   from tblTransaction t left join tblPortfolio p on t.lnkPFID = p.PFID  " & _
        "left join vCurrency c on t.lnkCurID = c.CurID  left join tblSecurity s on t.lnkSID = s.SID  " & _
        "where TDate between '" & StartDate & "' and '" & EndDate & "' and (lnkActionID in (" & tActions & ") or " & _
        "(lnkActionID=4 and lnkSID<>0) ) and t.lnkPFID in (" & SelPFs() & ") order by TDate"
      ' The realized rows are inserted before the unrealized loop, so both kinds share tblR_CG for
      ' the same run.
      Sw.ExecSql(sSQL)

      ' This finds the latest transaction date up to EndDate for each portfolio and security pair.
      ' Rows with lnkSID 0 have no security and are left out.
      sSQL = "Select lnkPFID,lnkSID,max(TDate) from tblTransaction where lnkSID<>0 and TDate <='" & EndDate & "' and lnkPFID in (" & SelPFs() & ") group by lnkPFID,lnkSID"
      dt = Sw.ExecSqlDT(sSQL)
      ' With no rows, only realized rows are produced.
      If dt.Rows.Count > 0 Then
        Dim i As Integer, nBal As Long
        For i = 0 To dt.Rows.Count - 1
          ' The date is padded with a midnight time so it matches stored timestamps. When several
          ' transactions share that date, the one with the highest OrderNo supplies the closing
          ' share balance.
          nBal = Sw.cIntX(Sw.ExecSqlScalar("Select ShareBal from tblTransaction where TDate='" & Sw.SqlTar(dt(i)(2)) & " 00:00:00' and lnkSID=" & dt(i)(1) & " and lnkPFID=" & dt(i)(0) & " order by OrderNo desc LIMIT 1"))
          ' Positions whose final balance is zero are closed, so they get no unrealized row.
          If nBal <> 0 Then
            Dim nPF, nPB, nACF, nCB As Decimal, sCur As String
            nACF = Sw.cDecX(Sw.ExecSqlScalar("Select PriceFactor from tblSecurity where SID=" & dt(i)(1)))
            ' A PriceFactor of zero is treated as 1 so that the end price is not wiped out by the
            ' multiplication on the next lines.
            If nACF = 0 Then nACF = 1
            ' The price comes from the holding snapshot selected in tEnd. If the portfolio table
            ' yields 0, the next line falls back to tblH_PositionG.
            nPF = Sw.cDecX(Sw.ExecSqlScalar("Select Price from tblH_Position where lnkHID=" & tEnd.EditValue & " and Symbol in (Select Symbol from tblSecurity where SID=" & dt(i)(1) & ") LIMIT 1"))
            If nPF = 0 Then nPF = Sw.cDecX(Sw.ExecSqlScalar("Select Price from tblH_PositionG where lnkHID=" & tEnd.EditValue & " and Symbol in (Select Symbol from tblSecurity where SID=" & dt(i)(1) & ") " & " LIMIT 1"))
            nPF = nPF * nACF
            sSQL = "Select sum((Amount-AccruedInt)*XRate)/sum(Quantity) from tblTransaction where lnkPFID=" & dt(i)(0) & " and lnkSID=" & dt(i)(1) & " and TDate<='" & Sw.SqlTar(dt(i)(2)) & "' and lnkActionID=1"
            ' This is the per-share base cost, guarded against division by zero. Only this lookup
            ' is filtered by portfolio; the tblH_PositionG fallback matches on symbol alone.
            nPB = Sw.cDecX(Sw.ExecSqlScalar("Select case when Quantity=0 then 0 else BaseCost/Quantity end from tblH_Position where Portfolio in (Select Portfolio from tblPortfolio where PFID=" & dt(i)(0) & ") and lnkHID=" & tEnd.EditValue & " and Symbol in (Select Symbol from tblSecurity where SID=" & dt(i)(1) & ") LIMIT 1"))
            If nPB = 0 Then nPB = Sw.cDecX(Sw.ExecSqlScalar("Select case when Quantity=0 then 0 else BaseCost/Quantity end from tblH_PositionG where lnkHID=" & tEnd.EditValue & " and Symbol in (Select Symbol from tblSecurity where SID=" & dt(i)(1) & ") " & " LIMIT 1"))
            ' Currency and exchange rate are read only from tblH_PositionG, whichever table
            ' supplied the price.
            sCur = Sw.ExecSqlScalar("Select Currency from tblH_PositionG where lnkHID=" & tEnd.EditValue & " and Symbol in (Select Symbol from tblSecurity where SID=" & dt(i)(1) & ") " & " LIMIT 1").ToString
            nCB = Sw.cDecX(Sw.ExecSqlScalar("Select XRate from tblH_PositionG where lnkHID=" & tEnd.EditValue & " and Symbol in (Select Symbol from tblSecurity where SID=" & dt(i)(1) & ") " & " LIMIT 1"))
            ' Numbers are turned into text with commas replaced by dots, so that cultures using a
            ' decimal comma still produce valid SQL literals. Qty is 0 and the balance goes into
            ' ShareBal. For example, balance 100, price 12, rate 1.1 and cost 10 give BaseSell
            ' 1320, BaseCost 1000 and GainLoss 100*(13.2-10)=320.
            sSQL = "Insert into tblR_CG (Type,TDate,PF,Symbol,Qty,Price,Cost,ShareBal,BaseSell,BaseCost,GainLoss,XRate,Cur)" & _
              "Select 'U','" & EndDate & "'," & _
              "(Select Portfolio from tblPortfolio where PFID=" & dt(i)(0) & ")," & _
              "(Select Symbol from tblSecurity where SID=" & dt(i)(1) & ")," & _
              "0," & nPF.ToString.Replace(",", ".") & "," & "abs(" & nPB.ToString.Replace(",", ".") & ")," & nBal & "," & nBal & "*" & nPF.ToString.Replace(",", ".") & "*" & _
              nCB.ToString.Replace(",", ".") & "," & nBal & "*abs(" & nPB.ToString.Replace(",", ".") & ")," & nBal & "*((" & nPF.ToString.Replace(",", ".") & "*" & nCB.ToString.Replace(",", ".") & ")-abs(" & nPB.ToString.Replace(",", ".") & "))," & nCB.ToString.Replace(",", ".") & "," & "'" & sCur & "'"
            Sw.ExecSql(sSQL)
          End If
        Next i
      End If
    Catch ex As Exception
      ' Failures in the realized insert or in any position lookup abandon the rest of the method
      ' and are passed to Sw.SwHata.
      Sw.SwHata(ex)

    End Try

  End Sub

  Private Sub xAI()
    Try
      Exit Sub
    Catch ex As Exception

    End Try
  End Sub


  Private Sub xOI()
    Try
      Dim tActions, sSQL As String
      ' Only action 24 rows are reported, and OIAmt takes AmountBase unchanged.
      tActions = "24"
      sSQL = "Insert into tblR_OI (TDate,PF,Action,Symbol,Qty,Price,Comm,AccInt,OFee,Tax,XRate,Amt,BaseAmt,OIAmt,ActionID,Cur)" & _
        "Select TDate,Portfolio,ActionName,Symbol," & _
        "Quantity,t.Price,Fee,AccruedInt,OtherFee,TaxWithHeld,XRate,Amount,AmountBase,AmountBase,t.lnkActionID,c.Currency " & _
        "from tblTransaction t " & _
        "left join tblPortfolio p on t.lnkPFID = p.PFID  " & _
        "left join tblAction a on t.lnkActionID = a.ActionID  " & _
        "left join tblSecurity s on t.lnkSID = s.SID  " & _
        "left join vCurrency c on t.lnkCurID = c.CurID  " & _
        "where TDate between '" & StartDate & "' and '" & EndDate & "' and lnkActionID in (" & tActions & ")" & _
        " and t.lnkPFID in (" & SelPFs() & ")"
      ' The delete is joined to the insert with a semicolon and runs in the same call. It applies
      ' to every row in tblR_OI, not only the rows just inserted.
      sSQL = sSQL & ";Delete from tblR_OI where OIAmt=0 or OIAmt is null"
      Sw.ExecSql(sSQL)
    Catch ex As Exception

    End Try
  End Sub

  Private Sub xCBA()
    Try
      Dim tActions, sSQL As String
      ' CBAAmt copies AmountBase with its sign kept. Zero or null amounts are then removed from
      ' the whole table in the same call.
      tActions = "44" 'compbondsell
      sSQL = "Insert into tblR_CBA (TDate,PF,Action,Symbol,Qty,Price,Comm,AccInt,OFee,Tax,XRate,Amt,BaseAmt,CBAAmt,ActionID,Cur)" & _
        "Select TDate,Portfolio,ActionName,Symbol," & _
        "Quantity,t.Price,Fee,AccruedInt,OtherFee,TaxWithHeld,XRate,Amount,AmountBase,AmountBase,t.lnkActionID,c.Currency " & _
        "from tblTransaction t " & _
        "left join tblPortfolio p on t.lnkPFID = p.PFID  " & _
        "left join tblAction a on t.lnkActionID = a.ActionID  " & _
        "left join tblSecurity s on t.lnkSID = s.SID  " & _
        "left join vCurrency c on t.lnkCurID = c.CurID  " & _
        "where TDate between '" & StartDate & "' and '" & EndDate & "' and lnkActionID in (" & tActions & ")" & _
        " and t.lnkPFID in (" & SelPFs() & ")"
      sSQL = sSQL & ";Delete from tblR_CBA where CBAAmt=0 or CBAAmt is null"
      Sw.ExecSql(sSQL)
    Catch ex As Exception

    End Try
  End Sub

  Private Sub xExp()
    Try
      Dim tActions, sSQL As String
      ' ExpAmt is the negated AmountBase, so an outgoing (negative) base amount shows as a
      ' positive expense.
      tActions = "25" 'exp
      sSQL = "Insert into tblR_Exp (TDate,PF,Action,Symbol,Qty,Price,Comm,AccInt,OFee,Tax,XRate,Amt,BaseAmt,ExpAmt,ActionID,Cur)" & _
        "Select TDate,Portfolio,ActionName,Symbol," & _
        "Quantity,t.Price,Fee,AccruedInt,OtherFee,TaxWithHeld,XRate,Amount,AmountBase,-AmountBase,t.lnkActionID,c.Currency " & _
        "from tblTransaction t " & _
        "left join tblPortfolio p on t.lnkPFID = p.PFID  " & _
        "left join tblAction a on t.lnkActionID = a.ActionID  " & _
        "left join tblSecurity s on t.lnkSID = s.SID  " & _
        "left join vCurrency c on t.lnkCurID = c.CurID  " & _
        "where TDate between '" & StartDate & "' and '" & EndDate & "' and lnkActionID in (" & tActions & ")" & _
        " and t.lnkPFID in (" & SelPFs() & ")"
      sSQL = sSQL & ";Delete from tblR_Exp where ExpAmt=0 or ExpAmt is null"
      Sw.ExecSql(sSQL)
    Catch ex As Exception

    End Try
  End Sub

  Private Sub xFee()
    Try
      Dim tActions, sSQL As String
      ' As with expenses, FeeAmt negates AmountBase for these four fee actions, and zero rows are
      ' deleted afterwards.
      tActions = "26,27,28,47" 'Advice Fee,Admin Fee,Exch Fee,Master Fee
      sSQL = "Insert into tblR_Fee (TDate,PF,Action,Symbol,Qty,Price,Comm,AccInt,OFee,Tax,XRate,Amt,BaseAmt,FeeAmt,ActionID,Cur)" & _
        "Select TDate,Portfolio,ActionName,Symbol," & _
        "Quantity,t.Price,Fee,AccruedInt,OtherFee,TaxWithHeld,XRate,Amount,AmountBase,-AmountBase,t.lnkActionID,c.Currency " & _
        "from tblTransaction t " & _
        "left join tblPortfolio p on t.lnkPFID = p.PFID  " & _
        "left join tblAction a on t.lnkActionID = a.ActionID  " & _
        "left join tblSecurity s on t.lnkSID = s.SID  " & _
        "left join vCurrency c on t.lnkCurID = c.CurID  " & _
        "where TDate between '" & StartDate & "' and '" & EndDate & "' and lnkActionID in (" & tActions & ")" & _
        " and t.lnkPFID in (" & SelPFs() & ")"
      sSQL = sSQL & ";Delete from tblR_Fee where FeeAmt=0 or FeeAmt is null"
      Sw.ExecSql(sSQL)
    Catch ex As Exception

    End Try
  End Sub

  Private Sub xFT()
    Try
      Dim tActions, sSQL As String
      tActions = "40,42,45,46" 'e_in,e_out,e-trans-in,e-trans-out
      ' Rows are inserted with zero amounts and then filled by the updates that follow, which
      ' touch the whole table. Both Amt formulas give the negated sum of accrued interest, other
      ' fee and tax. FTAmt is OFee times XRate, so OFee 5 at rate 2 gives 10.
      sSQL = "Insert into tblR_FT (TDate,PF,Action,Symbol,Qty,Price,Comm,AccInt,OFee,Tax,XRate,Amt,BaseAmt,FTAmt,ActionID,Cur)" & _
      "Select TDate,Portfolio,ActionName,Symbol," & _
      "Quantity,t.Price,Fee,AccruedInt,OtherFee,TaxWithHeld,XRate,0,0,0,t.lnkActionID,c.Currency " & _
      "from tblTransaction t " & _
      "left join tblPortfolio p on t.lnkPFID = p.PFID  " & _
      "left join tblAction a on t.lnkActionID = a.ActionID  " & _
      "left join tblSecurity s on t.lnkSID = s.SID  " & _
      "left join vCurrency c on t.lnkCurID = c.CurID  " & _
      "where TDate between '" & StartDate & "' and '" & EndDate & "' and lnkActionID in (" & tActions & ")" & _
      " and t.lnkPFID in (" & SelPFs() & ")" & _
      ";Update tblR_FT set Amt=-AccInt-OFee-Tax where ActionID in (42,40)" & _
      ";Update tblR_FT set Amt=-(AccInt+OFee+Tax) where ActionID in (45,46)" & _
      ";Update tblR_FT set BaseAmt=Amt*XRate" & _
      ";Update tblR_FT set FTAmt=OFee*XRate"
      ' Because FTAmt depends only on OFee, this delete keeps only transfers that carried a
      ' nonzero other fee.
      sSQL = sSQL & ";Delete from tblR_FT where FTAmt=0 or FTAmt is null"
      Sw.ExecSql(sSQL)
    Catch ex As Exception

    End Try
  End Sub


End Class
