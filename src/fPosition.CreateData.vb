' Rebuilds the position tables tblPosition and tblPositionG and the allocation table tblTAA for
' the portfolios returned by SelPFs. It then shows summary totals in SpinEdit1 to SpinEdit8 and
' calls FillAdapter. CreateData runs a fixed chain of SQL steps: cash rows per portfolio, one row
' per held security, quantity and cost from each pair's latest transaction, conversion into the
' pCur currency, aggregation across portfolios, percentage shares, target lookups and gains. The
' steps share the filter strings NoExec and CurPf and the running total PFVAL, and each statement
' reads rows written by earlier ones, so their order must be kept. pTransaction, pSource, pDate
' and pCur decide which transactions count and how amounts are valued.
Imports DevExpress.XtraEditors
Imports System.Data.SQLite
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid.Views.Grid
Partial Public Class fPosition
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Every run deletes and rebuilds the three result tables, so the grids always show a full
    ''' recalculation rather than an incremental update; the wait dialog stays open until the
    ''' Finally block.
    ''' </summary>
    Private Sub CreateData()
        ' The dialog is closed in both the Catch and the Finally block, so it does not stay on
        ' screen after an error.
        Dim Fx As New DevExpress.Utils.WaitDialogForm("Calculating...", "Please wait..")
        Try
            Dim Sqlu, SqlC As String
            Dim gTable, pTable As DataTable
            ' NoExec is appended to the security queries; it stays empty unless pTransaction is
            ' "Executed Only", which limits them to transactions with lnkStatusID=1. The cash
            ' balance lookup in the tmpPF branch does not use it.
            Dim NoExec As String = ""

            If pTransaction.Text.Equals("Executed Only") Then
                NoExec &= " and lnkStatusID=1 "
            End If
            ' CurPf stays empty unless pSource takes the tmpPF branch below, where it becomes a
            ' date cutoff on TDate.
            Dim CurPf As String = ""

            '==================PF CURRENCY==========================================
            SqlC = "Select XRID,XRUSD,LastUpdateSrc from tblXRate where XR='" & pCur.Text.Replace("'", "''") & "'"
            Dim pTableX As DataTable = Sw.ExecSqlDT(SqlC)
            Dim CurTo As Long = 0, USDval As Double = 0, LastUpdateSrc As String = "", MetaStockCurr As Integer = 0
            If pTableX.Rows.Count > 0 Then
                CurTo = Sw.cIntX(pTableX.Rows(0)(0))
                ' USDval is the XRUSD rate of the chosen currency, or 1 when the chosen currency
                ' is USD; later rates are divided by it to express them in the chosen currency.
                ' IIf evaluates both arguments, but only the selected one is used.
                USDval = Sw.cDecX(IIf(pCur.Text.Equals("USD"), 1, pTableX.Rows(0)(1)))
                If Not pTableX.Rows(0)(2).ToString.Equals("") Then LastUpdateSrc = pTableX.Rows(0)(2)
                If Not pCur.Text.Equals("USD") Then
                    If Not LastUpdateSrc.Equals("") Then
                        If CBool(Sw.ExecSqlScalar("Select " & IIf(LastUpdateSrc.Equals("MetaStock"), "MS_Inverse", "Y_Inverse") & " from tblXRate where XRID=" & CurTo)) Then MetaStockCurr = 1
                    End If
                End If
            End If
            '-------------------------------------------------------------------------

            Sw.ExecSql("Delete from tblPosition")
            ' Together with the preceding delete this empties both position tables before any rows
            ' are inserted.
            Sw.ExecSql("Delete from tblPositionG")


            ' SqlC receives one of two SELECT parts below, and either one inserts a single CASH
            ' row per selected portfolio with SID 0 and Symbol 'CASH'.
            SqlC = "Insert into tblPosition (Portfolio,Type,Symbol,Value,Currency,PFID,SID,Description) "
            If pSource.Text.Equals("MetaStock") Then
                ' The cutoff includes the whole chosen day by comparing against 23:59:59 of pDate.
                CurPf = " TDate<='" & Sw.SqlTar(pDate.Text) & " 23:59:59'"
                ' The temp table is dropped first so that a copy left by an earlier run does not
                ' make CREATE TEMP TABLE fail.
                Sw.ExecSql("drop table IF EXISTS tmpPF")
                ' Only selected portfolios with at least one transaction on or before the cutoff
                ' get a tmpPF row; the rest receive cash 0 through the left join below.
                pTable = Sw.ExecSqlDT("Select PFID from tblPortFolio where PFID in (" & SelPFs() & ") and PFID in (Select distinct lnkPFID from tblTransaction where " & CurPf & ")")

                If Not pTable Is Nothing Then
                    If pTable.Rows.Count > 0 Then
                        Sw.ExecSql("CREATE TEMP TABLE tmpPF (PFID integer,Balance float)")
                        For J = 0 To pTable.Rows.Count - 1
                            ' The latest transaction is picked by TDate and then OrderNo, so on a
                            ' day with OrderNo 3 and 5 the one with 5 wins; its Balance becomes
                            ' the portfolio's cash as of the cutoff.
                            Dim xTID As Long = Sw.ExecSqlScalar("Select TID from tblTransaction where lnkPFID=" & pTable(J)(0) & " and " & CurPf & " order by TDate desc,OrderNo desc limit 1")
                            Dim SqlX As String = "Insert into tmpPF (PFID,Balance) Select lnkPFID,Balance from tblTransaction where TID=" & xTID
                            Sw.ExecSql(SqlX)
                        Next
                    End If
                End If
                pTable.Dispose()

                ' Portfolios without a tmpPF row get a null Amt from the left join, which the CASE
                ' turns into 0.
                SqlC &= " Select Portfolio,'CASH','CASH',case when Amt is null then 0 else Amt end,Currency,PFID,0,'CASH' from tblPortFolio left join vCurrency on tblPortFolio.lnkCurID = vCurrency.CurID left join (SELECT PFID as lnkPFID,Balance AS Amt from tmpPF) as t1 on tblPortFolio.PFID = t1.lnkPFID where PFID in (" & SelPFs() & ")"
                ' From here CurPf starts with " and " so it can be appended directly to later
                ' WHERE clauses; in the other branch it stays empty and appending it changes
                ' nothing.
                CurPf = " and " & CurPf
            Else
                ' This branch applies no date cutoff and takes the stored PFBalance as the cash
                ' amount.
                SqlC &= "Select Portfolio,'CASH','CASH',PFBalance,Currency,PFID,0,'CASH' from tblPortFolio left join vCurrency on tblPortFolio.lnkCurID = vCurrency.CurID where PFID in (" & SelPFs() & ")"

            End If
            Sw.ExecSql(SqlC)
            ' tmpPF is only needed for the cash insert above, so it is dropped right after it.
            If pSource.Text.Equals("MetaStock") Then Sw.ExecSql("drop table IF EXISTS tmpPF")


            ' One row is inserted per distinct portfolio and security pair found in the filtered
            ' transactions; lnkSID>0 leaves out cash-only transactions. Descriptive columns come
            ' from the joined lookup tables, AccInt is 0, and Quantity, Cost and Value are still
            ' unset at this point.
            sqlu = "Insert into tblPosition (Portfolio, Type, Sector, Size, PrStatus, Symbol, AlertH, Description, Price, Currency, PrSource,PFID,SID,AccInt)" & _
                "Select Portfolio, TypeName, SectorCode, Size, PriceStatus, Symbol, AlertH, tblSecurity.Description, Price, Currency, SourceName, PFID, SID, 0 " & _
                " from(" & _
                " Select distinct lnkPFID,lnkSID from tblTransaction" & _
                " where lnkSID>0 and lnkPFID in (" & SelPFs() & ") " & NoExec & " " & CurPf & ") as t" & _
                " left join tblSecurity on t.lnkSID = tblSecurity.SID " & _
                " left join tblPortfolio on t.lnkPFID = tblPortFolio.PFID " & _
                " left join tblSecurityTypes on tblSecurity.lnkTypeID = tblSecurityTypes.ID " & _
                " left join tblSector on tblSecurity.lnkSectorID = tblSector.SectorID " & _
                " left join tblSize on tblSecurity.lnkSizeID = tblSize.SizeID " & _
                " left join vCurrency on tblSecurity.lnkCurrencyID = vCurrency.CurID " & _
                " left join tblSource ON tblSecurity.lnkSourceID = tblSource.SourceID "

            Sw.ExecSql(sqlu)

            'Correcting Average Cost

            gTable = Sw.ExecSqlDT("Select ID,PFID,SID from tblPosition where Symbol<>'CASH'")
            ' Each non-cash row takes its quantity and costs from the latest transaction for its
            ' pair, selected with the same NoExec and CurPf filters that created the row.
            If Not gTable Is Nothing Then
                If gTable.Rows.Count > 0 Then
                    For J = 0 To gTable.Rows.Count - 1
                        Dim lnkPf As Long = gTable(J)(1)
                        Dim lnkSI As Long = gTable(J)(2)
                        ' Rows lacking a portfolio or security id are skipped and keep a null
                        ' Quantity.
                        If Not lnkSI = 0 And Not lnkPf = 0 Then
                            ' Newest first, so row 0 is the latest transaction and only that row
                            ' is used.
                            pTable = Sw.ExecSqlDT("Select TID from tblTransaction" & _
                               " where lnkPFID=" & lnkPf & " " & NoExec & " and lnkSID=" & lnkSI & CurPf & " order by TDate desc,OrderNo desc")
                            If Not pTable Is Nothing Then
                                If pTable.Rows.Count > 0 Then
                                    Dim lastTid As Long = Sw.cIntX(pTable(0)(0))
                                    Dim pTable2 As DataTable = Sw.ExecSqlDT("Select ShareBal,AvgCost,AmtBalB from tblTransaction where TID=" & lastTid)
                                    If Not pTable2 Is Nothing Then
                                        If pTable2.Rows.Count > 0 Then
                                            ' A stored PriceFactor of 0 is treated as 1 so that
                                            ' Value is not forced to zero.
                                            Dim PrFactor As Decimal = Sw.cDecX(Sw.ExecSqlScalar("Select PriceFactor from tblSecurity where SID=" & lnkSI))
                                            If PrFactor = 0 Then PrFactor = 1
                                            ' Example: ShareBal 100, AvgCost 12.5, AmtBalB 1200,
                                            ' PriceFactor 1 and Price 13 give Quantity 100, Cost
                                            ' 12.5, CostT 1250, BaseCost 1200 and Value 1300.
                                            ' Commas become dots so numbers formatted with a comma
                                            ' decimal separator remain valid SQL.
                                            Sqlu = "Update tblPosition set " & _
                                                    " Quantity=" & Sw.cDecX(pTable2(0)(0)).ToString.Replace(",", ".") & _
                                                    ",Cost=" & Sw.cDecX(pTable2(0)(1)).ToString.Replace(",", ".") & _
                                                    ",CostT=" & (Sw.cDecX(pTable2(0)(0)) * Sw.cDecX(pTable2(0)(1))).ToString.Replace(",", ".") & _
                                                    ",BaseCost=" & Sw.cDecX(pTable2(0)(2)).ToString.Replace(",", ".") & _
                                                    ",Value=Price*" & Sw.cDecX(pTable2(0)(0)).ToString.Replace(",", ".") & "*" & PrFactor.ToString.Replace(",", ".") & _
                                                    " where ID=" & gTable(J)(0)
                                            Sw.ExecSql(Sqlu)
                                        End If
                                    End If

                                End If
                            End If
                        End If
                    Next
                End If
            End If

            ' Fully sold positions are removed while CASH rows stay even at zero; rows with a null
            ' Quantity do not match Quantity=0 and are kept here.
            sqlu = "Delete from tblPosition where Quantity=0 and Symbol<>'CASH'"
            Sw.ExecSql(sqlu)

            ' Each currency found in the positions gets one factor, Base, that converts its Value
            ' into the pCur currency.
            sqlu = "Select distinct Currency from tblPosition where Currency is not null"
            gTable = Sw.ExecSqlDT(sqlu)
            If gTable.Rows.Count > 0 Then
                Dim Base As Double
                Dim XSource As String
                For J As Long = 0 To gTable.Rows.Count - 1
                    ' Example with pCur EUR and USDval 1.1: EUR rows get 1, USD rows get
                    ' round(1/1.1,4)=0.9091, and a currency with XRUSD 1.25 gets
                    ' round(1.25/1.1,4)=1.1364. When pCur is USD, USDval is 1, so Base is the
                    ' currency's XRUSD, inverted first if its flag is set.
                    If gTable.Rows(J)(0).Equals(pCur.Text) Then
                        Base = 1
                    ElseIf Not pCur.Text.Equals("USD") And gTable.Rows(J)(0).Equals("USD") Then
                        Base = Math.Round(1 / USDval, 4)
                    Else
                        Base = Sw.cDecX(Sw.Dlookup("XRUSD", "tblXRate", "XR='" & gTable.Rows(J)(0) & "'"))
                        Dim LastUpdX As String = SwNz.NZ(Sw.ExecSqlScalar("Select LastUpdateSrc from tblXRate where XR='" & gTable.Rows(J)(0) & "'"), "")
                        If Not LastUpdX.Equals("") Then
                            ' The inverse flag is read from the column of the source that last
                            ' updated this currency's rate.
                            If Sw.cIntX(Sw.Dlookup(IIf(LastUpdX.Equals("MetaStock"), "MS_Inverse", "Y_Inverse"), "tblXRate", "XR='" & gTable.Rows(J)(0) & "'")) = 1 Then
                                Base = Math.Round(1 / Base, 4)
                            End If
                        End If
                        Base = Math.Round(Base / USDval, 4)
                    End If
                    ' XRSource records the source that last updated the rate, shown next to each
                    ' converted row.
                    XSource = Sw.Dlookup("LastUpdateSrc", "tblXRate", "XR='" & gTable.Rows(J)(0) & "'")
                    sqlu = "Update tblPosition set XRate=" & Base.ToString.Replace(",", ".") & _
                        ",BaseValue=Value*" & Base.ToString.Replace(",", ".") & _
                        ",XRSource='" & XSource & _
                        "' where Currency='" & gTable.Rows(J)(0) & "'"
                    Sw.ExecSql(sqlu)
                Next
            End If
            gTable.Dispose()
            ' Rows without a currency are taken as already in the chosen currency.
            sqlu = "Update tblPosition set XRate=1,BaseValue=Value where Currency is null"
            Sw.ExecSql(sqlu)


            ' Across portfolios, rows of vPosG2 are merged into one 'ALL' row per Type and Symbol,
            ' summing Quantity, Value, BaseValue, CostT and BaseCost. Columns that are neither
            ' grouped nor summed take their values from one row of each group, as SQLite allows.
            ' Cost is set to 0 here and filled in next.
            sqlu = "Insert into tblPositionG (Portfolio, Type, Sector, Size, PrStatus, Symbol, AlertH, Description, Quantity, Cost, Price, Value, AccInt, Currency, PrSource,XRate,BaseValue,XRSource,CostT,BaseCost) " & _
                " Select 'ALL', Type, Sector, Size, PrStatus, Symbol, AlertH, Description,sum(Quantity),0 as Cost,Price,sum(Value) as Value,AccInt,case when Type='CASH' then 'All' else Currency end,PrSource,XRate,sum(BaseValue) as BaseValue,XRSource,sum(CostT) as CostT,sum(BaseCost) as BaseCost from vPosG2 group by Type,Symbol"
            Sw.ExecSql(sqlu)
            ' Cost becomes the quantity-weighted average: 100 shares with CostT 1000 and 50 with
            ' CostT 800 give 1800/150 = 12. Rows with Quantity 0 are skipped so no division by
            ' zero occurs.
            sqlu = "Update tblPositionG set Cost = CostT/Quantity where Quantity<>0 and Portfolio='ALL'"
            Sw.ExecSql(sqlu)
            ' Positions whose Type and Symbol pair did not reach tblPositionG through the 'ALL'
            ' insert are copied over unchanged with their own portfolio name.
            sqlu = "Insert into tblPositionG (Portfolio, Type, Sector, Size, PrStatus, Symbol, AlertH, Description, Quantity, Cost, Price, Value, AccInt, Currency, PrSource,XRate,BaseValue,XRSource,CostT,BaseCost) " & _
                " Select Portfolio, Type, Sector, Size, PrStatus, Symbol, AlertH, Description,Quantity,Cost,Price,Value,AccInt,Currency,PrSource,XRate,BaseValue,XRSource,CostT,BaseCost " & _
                " from tblPosition left join (Select Type as T,Symbol as S from tblPositionG ) as t1 on tblPosition.Type = t1.T and tblPosition.Symbol = t1.S " & _
                " where t1.T is null"
            Sw.ExecSql(sqlu)
            ' Symbols just copied into tblPositionG as per-portfolio rows are removed from
            ' tblPosition.
            sqlu = "Delete from tblPosition where Symbol in (Select Symbol from tblPositionG where Portfolio<>'ALL')"
            Sw.ExecSql(sqlu)

            ' PFVAL is the total BaseValue in tblPositionG, and CurrentP is each row's share of it
            ' in percent; BaseValue 2500 of PFVAL 50000 gives 5.00.
            Dim PFVAL As Double = Sw.Dsum("BaseValue", "tblPositionG", "")
            sqlu = "Update tblPositionG set CurrentP=round(BaseValue/" & PFVAL.ToString.Replace(",", ".") & "*100,2)"
            Sw.ExecSql(sqlu)
            sqlu = "Update tblPosition set CurrentP=round(BaseValue/" & PFVAL.ToString.Replace(",", ".") & "*100,2)"
            Sw.ExecSql(sqlu)
            'TAA calculation
            'Create Table"
            Sw.ExecSql("Delete from tblTAA")

            ' tblTAA is refilled with one row per Type, Sector and Size from vTAA excluding cash,
            ' followed by a single CASH row holding the rounded cash BaseValue of tblPositionG
            ' with XOrder 0.
            sqlu = "Insert into tblTAA (Type,Sector,Size,Current)" & _
                " Select Type,Sector,Size,AMT from vTAA where Type<>'CASH'"
            Sw.ExecSql(sqlu)

            sqlu = "Insert into tblTAA (Type,Sector,Size,Current,XOrder) Values ('CASH',null,null,round(" & Sw.cDecX(Sw.Dlookup("BaseValue", "tblPositionG", "Symbol='CASH'")).ToString.Replace(",", ".") & ",2),0)"
            Sw.ExecSql(sqlu)
            ' For each allocation group, the target is read from vTargets. The four branches
            ' follow which of Sector and Size are empty, because missing parts have to be matched
            ' with "is null" and an equality test never matches null.
            SqlC = "Select Type,Sector,Size from vTAA"

            gTable = Sw.ExecSqlDT(SqlC)
            If gTable.Rows.Count > 0 Then
                Dim dlkX As String = ""
                Dim Mydr As DataRow
                For J = 0 To gTable.Rows.Count - 1

                    Mydr = gTable(J)
                    If Not Mydr(1).ToString.Equals("") And Not Mydr(2).ToString.Equals("") Then
                        dlkX = Sw.cDecX(Sw.Dlookup("Target", "vTargets", "Type='" & gTable.Rows(J)(0) & "' and Sector='" & gTable.Rows(J)(1) & "' and Size='" & gTable.Rows(J)(2) & "'")).ToString.Replace(",", ".")
                        sqlu = "Update tblTAA set TargetedP=" & dlkX & " where Type='" & gTable.Rows(J)(0) & "' and Sector='" & gTable.Rows(J)(1) & "' and Size='" & gTable.Rows(J)(2) & "'"
                    ElseIf Not Mydr(1).ToString.Equals("") Then
                        dlkX = Sw.cDecX(Sw.Dlookup("Target", "vTargets", "Type='" & gTable.Rows(J)(0) & "' and Size is null and Sector='" & gTable.Rows(J)(1) & "'")).ToString.Replace(",", ".")
                        sqlu = "Update tblTAA set TargetedP=" & dlkX & " where Type='" & gTable.Rows(J)(0) & "' and Sector='" & gTable.Rows(J)(1) & "' and Size is null"
                    ElseIf Not Mydr(2).ToString.Equals("") Then
                        dlkX = Sw.cDecX(Sw.Dlookup("Target", "vTargets", "Type='" & gTable.Rows(J)(0) & "' and Sector is null and Size='" & gTable.Rows(J)(2) & "'")).ToString.Replace(",", ".")
                        sqlu = "Update tblTAA set TargetedP=" & dlkX & " where Type='" & gTable.Rows(J)(0) & "' and Size='" & gTable.Rows(J)(2) & "' and Sector is null"
                    Else
                        dlkX = Sw.cDecX(Sw.Dlookup("Target", "vTargets", "Type='" & gTable.Rows(J)(0) & "' and Size is null and Sector is null")).ToString.Replace(",", ".")
                        sqlu = "Update tblTAA set TargetedP=" & dlkX & " where Type='" & gTable.Rows(J)(0) & "' and Size is null and Sector is null"
                    End If
                    Sw.ExecSql(sqlu)
                    Mydr = Nothing
                Next
            End If

            sqlu = "Update tblTAA set TargetedP=round(Current/" & PFVAL.ToString.Replace(",", ".") & "*100,2)"


            ' From here PFVAL holds the tblTAA total of Current instead of the position total, and
            ' every later percentage and Targeted amount is based on it. A total of 0 sets every
            ' CurrentP to 0 instead of dividing.
            PFVAL = Sw.Dsum("Current", "tblTAA", "")
            If Not PFVAL = 0 Then
                sqlu = "Update tblTAA set CurrentP=round(Current/" & PFVAL.ToString.Replace(",", ".") & "*100,2)"
                Sw.ExecSql(sqlu)
            Else
                sqlu = "Update tblTAA set CurrentP=0"
                Sw.ExecSql(sqlu)
            End If

            ' Groups with no target get TargetedP 0 and Rebalancing 0. Otherwise Rebalancing is
            ' the gap in percentage points: target 30 and current 25.5 give 4.5.
            sqlu = "Update tblTAA set TargetedP=0,Rebalancing=0 where TargetedP is null"
            sqlu &= ";Update tblTAA set CurrentP=0 where CurrentP is null"
            sqlu &= ";Update tblTAA set Rebalancing= round(TargetedP-CurrentP,2) where TargetedP<>0"
            Sw.ExecSql(sqlu)
            'base case
            SqlC = "Select * from tblTargets"
            ' Targets without a matching allocation row are added with Current 0, CurrentP 0 and
            ' XOrder 1. Columns 1 to 4 of tblTargets are read as type id, sector id, size id and
            ' target percent.
            gTable = Sw.ExecSqlDT(SqlC)
            If gTable.Rows.Count > 0 Then
                For J = 0 To gTable.Rows.Count - 1
                    Dim Tpe As String = Sw.Dlookup("TypeName", "tblSecurityTypes", "ID=" & gTable.Rows(J)(1))
                    Dim Scr As String = Sw.Dlookup("SectorCode", "tblSector", "SectorID=" & gTable.Rows(J)(2))
                    Dim Ssz As String = Sw.Dlookup("Size", "tblSize", "SizeID=" & gTable.Rows(J)(3))
                    If Not Tpe.Equals("") And _
                        Not Scr.Equals("") And Not Ssz.Equals("") Then
                        ' The Dcount check keeps a target from adding a second row for a group
                        ' that already exists. A target with a type and size but no sector matches
                        ' none of the three branches and adds no row.
                        If Sw.Dcount("*", "tblTAA", "Type='" & Tpe & "' and Sector='" & Scr & "' and Size='" & Ssz & "'") = 0 Then
                            sqlu = "Insert into tblTAA (Type,Sector,Size,TargetedP,CurrentP,XOrder,Current) values ('" & Tpe & "','" & Scr & "','" & Ssz & "'," & gTable.Rows(J)(4).ToString.Replace(",", ".") & ",0,1,0)"
                            Sw.ExecSql(sqlu)
                        End If
                    ElseIf Not Tpe.Equals("") And Not Scr.Equals("") Then
                        If Sw.Dcount("*", "tblTAA", "Type='" & Tpe & "' and Sector='" & Scr & "' and Size is null") = 0 Then
                            sqlu = "Insert into tblTAA (Type,Sector,TargetedP,CurrentP,XOrder,Current) values ('" & Tpe & "','" & Scr & "'," & gTable.Rows(J)(4).ToString.Replace(",", ".") & ",0,1,0)"
                            Sw.ExecSql(sqlu)
                        End If
                    ElseIf Not Tpe.Equals("") Then
                        If Sw.Dcount("*", "tblTAA", "Type='" & Tpe & "' and Sector is null and Size is null") = 0 Then
                            sqlu = "Insert into tblTAA (Type,TargetedP,CurrentP,XOrder,Current) values ('" & Tpe & "'," & gTable.Rows(J)(4).ToString.Replace(",", ".") & ",0,1,0)"
                            Sw.ExecSql(sqlu)
                        End If
                    End If
                Next
            End If
            ' The normalisation is repeated so the rows just added also get defaults and
            ' Rebalancing, and each Targeted amount becomes PFVAL*TargetedP/100; PFVAL 200000 at
            ' 15 percent gives 30000.
            sqlu = "Update tblTAA set TargetedP=0,Rebalancing=0 where TargetedP is null"
            sqlu &= ";Update tblTAA set CurrentP=0 where CurrentP is null"
            sqlu &= ";Update tblTAA set Rebalancing= round(TargetedP-CurrentP,2) where TargetedP<>0"
            sqlu &= ";Update tblTAA set Rebalancing=0 where Rebalancing is null"
            sqlu &= ";Update tblTAA set Targeted=round(" & PFVAL.ToString.Replace(",", ".") & "*TargetedP/100,2)"
            Sw.ExecSql(sqlu)
            '=============adjustments

            Dim SUMtT As Double = Sw.Dsum("Targeted", "tblTAA", "")
            ' Cash absorbs the gap so that Targeted sums to PFVAL. For example, with PFVAL 100000
            ' and targets summing to 90000, a cash Targeted of 0 becomes 10000 and TargetedP 10;
            ' targets summing to 110000 take 10000 off it, making it -10000 and -10.
            If SUMtT > PFVAL Then
                Dim DiffX As Double = SUMtT - PFVAL
                sqlu = "Update tblTAA set Targeted=Targeted-" & DiffX.ToString.Replace(",", ".") & " where Type='CASH';"
                sqlu &= "Update tblTAA set TargetedP=(Targeted/" & PFVAL.ToString.Replace(",", ".") & ")*100 where Type='CASH';"
                sqlu &= "Update tblTAA set Rebalancing=round(TargetedP-CurrentP,2) where Type='CASH'"
                Sw.ExecSql(sqlu)
            ElseIf SUMtT < PFVAL Then
                Dim DiffX As Double = PFVAL - SUMtT
                ' A null cash Targeted is set to 0 first, because adding a number to null would
                ' leave it null.
                sqlu = "Update tblTAA set Targeted=0 where Type='CASH' and Targeted is null;"
                sqlu &= "Update tblTAA set Targeted=Targeted+" & DiffX.ToString.Replace(",", ".") & " where Type='CASH';"
                sqlu &= "Update tblTAA set TargetedP=(Targeted/" & PFVAL.ToString.Replace(",", ".") & ")*100 where Type='CASH';"
                sqlu &= "Update tblTAA set Rebalancing=round(TargetedP-CurrentP,2) where Type='CASH'"
                Sw.ExecSql(sqlu)
            End If

            ' Null amounts are set to 0 before gains are computed, so that the arithmetic and the
            ' grids do not meet nulls. Gain is BaseValue minus BaseCost and GainP is Gain as a
            ' percent of BaseCost, skipped where BaseCost is 0; cash rows get 0 for both.
            sqlu = "Update tblPosition set Cost=0 where Cost is null"
            sqlu &= ";Update tblPosition set Cost=0 where Cost is null"
            sqlu &= ";Update tblPosition set Price=0 where Price is null"
            sqlu &= ";Update tblPosition set Quantity=0 where Quantity is null"
            sqlu &= ";Update tblPosition set XRate=0 where XRate is null"
            sqlu &= ";Update tblPositionG set Cost=0 where Cost is null"
            sqlu &= ";Update tblPositionG set Price=0 where Price is null"
            sqlu &= ";Update tblPositionG set Quantity=0 where Quantity is null"
            sqlu &= ";Update tblPositionG set XRate=0 where XRate is null"
            sqlu &= ";Update tblPosition set Gain=0 where Gain is null or Type='CASH'"
            sqlu &= ";Update tblPosition set GainP=0 where GainP is null or Type='CASH'"
            sqlu &= ";Update tblPositionG set Gain=0 where Gain is null or Type='CASH'"
            sqlu &= ";Update tblPositionG set GainP=0 where GainP is null or Type='CASH'"
            sqlu &= ";Update tblPosition set BaseCost=0 where BaseCost is null"
            sqlu &= ";Update tblPosition set BaseValue=0 where BaseValue is null"
            sqlu &= ";Update tblPositionG set BaseCost=0 where BaseCost is null"
            sqlu &= ";Update tblPositionG set BaseValue=0 where BaseValue is null"
            sqlu &= ";Update tblPosition set Gain=BaseValue-BaseCost"
            sqlu &= ";Update tblPosition set GainP=(BaseValue-BaseCost)/BaseCost*100 where BaseCost<>0"
            sqlu &= ";Update tblPositionG set Gain=BaseValue-BaseCost"
            sqlu &= ";Update tblPositionG set GainP=(BaseValue-BaseCost)/BaseCost*100 where BaseCost<>0"
            sqlu &= ";Update tblPosition set Gain=0 where Type='CASH'"
            sqlu &= ";Update tblPosition set GainP=0 where Type='CASH'"
            sqlu &= ";Update tblPositionG set Gain=0 where Type='CASH'"
            sqlu &= ";Update tblPositionG set GainP=0 where Type='CASH'"

            ' With a negative BaseCost the division gives GainP the opposite sign to Gain, and
            ' these flips make it follow Gain: BaseValue -50 and BaseCost -100 give Gain 50 and
            ' GainP -50, which turns into 50.
            sqlu &= ";Update tblPosition set GainP=-GainP where Gain<0 and GainP>0"
            sqlu &= ";Update tblPosition set GainP=-GainP where Gain>0 and GainP<0"

            sqlu &= ";Update tblPositionG set GainP=-GainP where Gain<0 and GainP>0"
            sqlu &= ";Update tblPositionG set GainP=-GainP where Gain>0 and GainP<0"


            Sw.ExecSql(sqlu)

            '------------------------------------------------------------------------------------------
            SpinEdit1.EditValue = Sw.cDecX(Sw.Dsum("Current", "tblTAA", "Type not in ('CASH')")) - Sw.cDecX(Sw.Dsum("Current", "tblTAA", "Type='Loan'"))
            ' SpinEdit2 and SpinEdit6 add negative cash and loan rows, so together they show the
            ' borrowed amounts, current and targeted.
            SpinEdit2.EditValue = Sw.cDecX(Sw.Dsum("Current", "tblTAA", "(Type='CASH' and Current<0) or Type='Loan'"))
            SpinEdit3.EditValue = Sw.cDecX(Sw.Dsum("CurrentP", "tblTAA", "Type not in ('CASH','Loan')"))
            SpinEdit4.EditValue = Math.Abs(Sw.cDecX(Sw.Dsum("CurrentP", "tblTAA", "Type in ('Loan')")))
            SpinEdit5.EditValue = Sw.cDecX(Sw.Dsum("Targeted", "tblTAA", "Type not in ('CASH')")) - Sw.cDecX(Sw.Dsum("Targeted", "tblTAA", "Type='Loan'"))
            SpinEdit6.EditValue = Sw.cDecX(Sw.Dsum("Targeted", "tblTAA", "(Type='CASH' and Targeted<0) or Type='Loan'"))
            SpinEdit7.EditValue = Sw.cDecX(Sw.Dsum("TargetedP", "tblTAA", "Type not in ('CASH','Loan')"))
            ' SpinEdit8 is the targeted borrowing as a percentage of PFVAL: SpinEdit6 of -20000
            ' with PFVAL 200000 gives 10.00.
            SpinEdit8.EditValue = Math.Round((Math.Abs(SpinEdit6.EditValue) / PFVAL) * 100, 2)

            FillAdapter()
        Catch ex As Exception
            ' FillAdapter is skipped when an error occurs, and the error is reported.
            Fx.Close()
            Sw.SwHata(ex)
        Finally
            ' The warning button is hidden whether or not the recalculation succeeded.
            btnWarn.Visible = False
            Fx.Close()
        End Try
    End Sub

End Class
