' Imports trades from a loaded file into one portfolio's transaction table, driven by combo boxes
' that map file columns to fields. The import button makes two passes over the selected grid rows.
' The first pass only checks that each row's action, status and lot resolve, so an unmapped row
' stops the import before anything is written. The second pass parses each row, looks up or
' creates the security, inserts the transaction, and recomputes its Amount through Calculation.
' Balances and any open forms are refreshed only after every row is written.
Imports System.Data.SqlClient
Imports System.Globalization
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports System.IO
Imports DevExpress.XtraReports.UI
Imports QUAMENO.Business


Partial Public Class fImportTransactions
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click

        ' A source file must be chosen before the column mappings are checked.
        If Location.Text.Equals("") Then
            SwMsgE("Please select source file!")
            Exit Sub
        End If


        ' Each required mapping is checked in the order shown, and the first one that fails ends
        ' the import without touching the data.
        If Not SwFFC(Me, "cmbPortfolio", "Portfolio", Panel1) Then : Exit Sub : End If
        If Not SwFFC(Me, "cmbAction", "Action", Panel2) Then : Exit Sub : End If
        If Not SwFFC(Me, "cmbDate", "Date", Panel2) Then : Exit Sub : End If
        If Not SwFFC(Me, "cmbSymbol", "Symbol", Panel2) Then : Exit Sub : End If
        If Not SwFFC(Me, "cmbQuantity", "Quantity", Panel2) Then : Exit Sub : End If
        If Not SwFFC(Me, "cmbPrice", "Price", Panel2) Then : Exit Sub : End If
        If Not SwFFC(Me, "cmbCurrency", "Currency", Panel2) Then : Exit Sub : End If

        Me.Cursor = Cursors.WaitCursor
        Dim WaitScreen As New DevExpress.Utils.WaitDialogForm("Importing Data...", "Please wait..")


        Dim xID As Integer = CInt(cmbPortfolio.EditValue)
        Dim csqlC As String = ""
        Dim xAID As Integer = 0
        Dim xSTID As Integer = 0
        Dim xLotID As Integer = 0
        Dim xSID As Integer = 0
        Dim xDesc As String = ""
        ' These values are assigned only when their column is mapped, so an unmapped fee, interest
        ' or tax column keeps the initial "0" for every row.
        Dim preQty As String = "0"
        Dim preAmnt As String = "0"
        Dim preFee As String = "0"
        Dim preOtherFee As String = "0"
        Dim preAci As String = "0"
        Dim preTaxWithHeld As String = "0"
        Dim xCurID As Integer = 0
        Dim xNote As String = ""
        Dim preXR As String = "0"
        Dim preAmount As String = "0"
        Dim addSec As Boolean = False
        Try


            ' The fill values are read here, but the loop below resets status and lot to 0 for
            ' each row, so the checks at the end of the loop rely on the fill text instead.
            If cmbStatusFill.Visible = True Then xSTID = CInt(cmbStatusFill.EditValue)
            If cmbLotFill.Visible = True Then xLotID = CInt(cmbLotFill.EditValue)
            If cmbCurrencyFill.Visible = True Then xCurID = CInt(cmbCurrencyFill.EditValue)

            Dim preShift As Integer = 0
            If tLines.Text <> "" Then
                preShift = CInt(tLines.Text)
            End If
            ' This validation pass writes nothing, so an unknown action, status or lot aborts the
            ' import before any row is inserted.
            For Each Row As DataGridViewRow In DataGridView1.SelectedRows

                xAID = 0
                xSTID = 0
                xLotID = 0

                '----Action----'-
                csqlC = CStr(Row.Cells(cmbAction.SelectedIndex).Value)
                ' The file's action text is translated through tblActMap, and a result of 0 means
                ' the text has no mapping.
                xAID = cIntX(Dlookup("Our", "tblActMap", "Their='" & Replace(csqlC, "'", "''") & "'"))
                If xAID = 0 Then
                    Me.Cursor = Cursors.Default
                    WaitScreen.Close()
                    SwMsgE("Unknown Action found for selected rows!")
                    Exit Sub
                End If

                '---------------Status------------------------
                If cmbStatusFill.Visible = False Then
                    Dim tStatus As String
                    ' The status column is read one position before the combo index, which skips
                    ' the combo's "Fill with ..." entry in the same way as lot, currency and
                    ' exchange rate.
                    tStatus = CStr(Row.Cells(cmbStatus.SelectedIndex - 1).Value)
                    xSTID = CInt(ExecSqlScalar("Select STID From TblStatus WHERE Status='" & Replace(tStatus, "'", "''") & "'"))
                End If

                ' The check passes when a fill value is shown, even though xSTID was reset to 0
                ' for this row.
                If xSTID = 0 And cmbStatusFill.Text.Equals("") Then
                    Me.Cursor = Cursors.Default
                    WaitScreen.Close()
                    SwMsgE("Unknown Status found for selected rows!")
                    Exit Sub
                End If
                '------------------------------------

                '------------------Lot---------------------
                If cmbLotFill.Visible = False Then
                    Dim tLotName As String
                    tLotName = CStr(Row.Cells(cmbLot.SelectedIndex - 1).Value)
                    ' Lot names are upper-cased before the lookup, so the stored LotName must be
                    ' upper case to match.
                    xLotID = CInt(ExecSqlScalar("Select LotID From TblLot WHERE LotName='" & Replace(tLotName.ToUpper, "'", "''") & "'"))
                End If

                If xLotID = 0 And cmbLotFill.Text.Equals("") Then
                    Me.Cursor = Cursors.Default
                    WaitScreen.Close()
                    SwMsgE("Unknown Lot found for selected rows!")
                    Exit Sub
                End If

            Next
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            WaitScreen.Close()
            SwMsgC("Error occured!" & vbNewLine & ex.Message)
            Exit Sub
        Finally
            Me.Cursor = Cursors.Default
            WaitScreen.Close()
        End Try

        ' The template is offered only after every selected row has passed validation.
        If XtraMessageBox.Show("Save Import Template?", xAppTitle, MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then SimpleButton3_Click(Nothing, Nothing)

        Me.Cursor = Cursors.WaitCursor
        Dim WaitScreen2 As New DevExpress.Utils.WaitDialogForm("Importing Data...", "Please wait..")
        Try


            ' xTransID numbers the rows 1, 2, 3 in the order SelectedRows yields them, and is
            ' stored as OrderNo.
            Dim xTransID As Long = 0
            Dim carpan As Long = 1
            For Each ROW As DataGridViewRow In DataGridView1.SelectedRows

                csqlC = CStr(ROW.Cells(cmbAction.SelectedIndex).Value)
                xAID = cIntX(Dlookup("Our", "tblActMap", "Their='" & Replace(csqlC, "'", "''") & "'"))

                If Not cmbStatusFill.Visible Then
                    Dim tStatus As String
                    tStatus = CStr(ROW.Cells(cmbStatus.SelectedIndex - 1).Value)
                    xSTID = CInt(ExecSqlScalar("Select STID From TblStatus WHERE Status='" & Replace(tStatus, "'", "''") & "'"))
                Else
                    xSTID = CInt(cmbStatusFill.EditValue)
                End If

                If Not cmbLotFill.Visible Then
                    Dim tLotName As String
                    tLotName = CStr(ROW.Cells(cmbLot.SelectedIndex - 1).Value)
                    xLotID = CInt(ExecSqlScalar("Select LotID From TblLot WHERE LotName='" & Replace(tLotName.ToUpper, "'", "''") & "'"))
                Else
                    xLotID = CInt(cmbLotFill.EditValue)
                End If


                Dim xDateC() As String
                ' Format 0 splits on the chosen separator, format 1 splits on spaces, and any
                ' other format cuts fixed-width pieces. For example, "03/15/24" split on "/" gives
                ' "03", "15" and "24".
                If cmbDateFormat.SelectedIndex = 0 Then
                    xDateC = ROW.Cells(cmbDate.SelectedIndex).Value.Split(cmbDateSeparator.SelectedItem)
                ElseIf cmbDateFormat.SelectedIndex = 1 Then
                    xDateC = ROW.Cells(cmbDate.SelectedIndex).Value.Split(" ")
                Else
                    ReDim xDateC(3)
                    ' In year-first order the year takes two or four characters. "240315" gives
                    ' "24", "03", "15", and "20240315" gives "2024", "03", "15". Otherwise the day
                    ' and month take two characters each and the year takes the rest, so "031524"
                    ' gives "03", "15", "24".
                    If cmbDateOrder.SelectedIndex = 2 Then
                        If cmbYearFormat.SelectedIndex = 0 Then
                            xDateC(0) = CStr(ROW.Cells(cmbDate.SelectedIndex).Value.SubString(0, 2))
                            xDateC(1) = CStr(ROW.Cells(cmbDate.SelectedIndex).Value.SubString(2, 2))
                            xDateC(2) = CStr(ROW.Cells(cmbDate.SelectedIndex).Value.SubString(4))
                        Else
                            xDateC(0) = CStr(ROW.Cells(cmbDate.SelectedIndex).Value.SubString(0, 4))
                            xDateC(1) = CStr(ROW.Cells(cmbDate.SelectedIndex).Value.SubString(4, 2))
                            xDateC(2) = CStr(ROW.Cells(cmbDate.SelectedIndex).Value.SubString(6))
                        End If
                    Else
                        xDateC(0) = CStr(ROW.Cells(cmbDate.SelectedIndex).Value.SubString(0, 2))
                        xDateC(1) = CStr(ROW.Cells(cmbDate.SelectedIndex).Value.SubString(2, 2))
                        xDateC(2) = CStr(ROW.Cells(cmbDate.SelectedIndex).Value.SubString(4))
                    End If
                End If

                Dim xDate As Integer
                Dim xMonth As Integer
                Dim xYear As Integer

                ' Order 0 is month, day, year; order 1 is day, month, year; order 2 is year,
                ' month, day. With year format 0, "24" becomes 2024, so "03/15/24" in order 0 is
                ' 15 March 2024.
                If cmbDateOrder.SelectedIndex = 0 Then
                    xDate = CInt(xDateC(1))
                    xMonth = CInt(xDateC(0))
                    xYear = CInt(xDateC(2))

                    If cmbYearFormat.SelectedIndex = 0 Then xYear = 2000 + xYear
                ElseIf cmbDateOrder.SelectedIndex = 1 Then
                    xDate = CInt(xDateC(0))
                    xMonth = CInt(xDateC(1))
                    xYear = CInt(xDateC(2))

                    If cmbYearFormat.SelectedIndex = 0 Then xYear = 2000 + xYear
                ElseIf cmbDateOrder.SelectedIndex = 2 Then
                    xDate = CInt(xDateC(2))
                    xMonth = CInt(xDateC(1))
                    xYear = CInt(xDateC(0))

                    If cmbYearFormat.SelectedIndex = 0 Then xYear = 2000 + xYear
                End If


                ' An impossible day or month throws here. The loop stops at this row and the error
                ' is shown by the outer Catch.
                Dim xTDate As New Date(xYear, xMonth, xDate)

                Dim xSymbolT As String = CStr(ROW.Cells(cmbSymbol.SelectedIndex).Value)
                If cmbQuantity.SelectedIndex >= 0 Then preQty = CStr(ROW.Cells(cmbQuantity.SelectedIndex).Value.ToString.Replace(",", "."))
                If preQty.Equals("") Then preQty = "0"
                ' Because "And" does not short-circuit, the quantity is converted for every row
                ' with these actions, so a non-numeric quantity raises here. A zero quantity on
                ' these actions is booked against CASH.
                If "[3][4][26][27][28]".IndexOf("[" & xAID & "]") <> -1 And Convert.ToDouble(preQty, New CultureInfo("en-US")) = 0 Then
                    xSymbolT = "CASH" : xSID = 0
                ElseIf "[11][12][40][42][45][46]".IndexOf("[" & xAID & "]") <> -1 And xSymbolT.Equals("") Then
                    xSymbolT = "CASH" : xSID = 0
                ElseIf "[43]".IndexOf("[" & xAID & "]") <> -1 Then
                    xSymbolT = "NOTE" : xSID = -1
                Else
                    ' The symbol is matched either exactly or upper-cased, and a result of 0 is
                    ' treated as not found.
                    xSID = ExecSqlScalar("SELECT SID From TblSecurity where Symbol='" & Replace(xSymbolT, "'", "''") & "' or UPPER(Symbol)='" & Replace(UCase(xSymbolT), "'", "''") & "'")
                    ' This falls back to the first 10 characters because securities created below
                    ' are truncated to 10, so a long symbol finds the security created for it in
                    ' an earlier row.
                    If xSID = 0 And xSymbolT.Length > 10 Then xSID = ExecSqlScalar("SELECT SID From TblSecurity where Symbol='" & Replace(Strings.Left(xSymbolT, 10), "'", "''") & "'")
                End If

                If cmbDescription.SelectedIndex >= 0 Then xDesc = CStr(ROW.Cells(cmbDescription.SelectedIndex).Value) Else xDesc = ""

                If cmbPrice.SelectedIndex >= 0 Then preAmnt = CStr(ROW.Cells(cmbPrice.SelectedIndex).Value.Replace(",", "."))

                If cmbAmount.SelectedIndex >= 0 Then preAmount = CStr(ROW.Cells(cmbAmount.SelectedIndex).Value.Replace(",", "."))

                If Not cmbCurrencyFill.Visible Then
                    Dim tCur As String

                    ' Shifted by one like status and lot, for the "Fill with ..." entry.
                    tCur = CStr(ROW.Cells(cmbCurrency.SelectedIndex - 1).Value)
                    xCurID = CInt(ExecSqlScalar("Select CurID From vCurrency WHERE Currency='" & Replace(tCur, "'", "''") & "'"))

                End If

                ' Any symbol that is still unresolved and is not CASH gets a new security row,
                ' with the row's price as its price and the row's currency.
                If xSID = 0 And UCase(xSymbolT).Equals("CASH") = False Then

                    If xSymbolT.Length > 10 Then
                        xSymbolT = Strings.Left(xSymbolT, 10)
                    End If

                    Dim sqlN As String = "INSERT INTO TblSecurity(lnkTypeId,Symbol,Description,lnkSourceId,Price,lnkCurrencyId,PriceStatus,FixPrice,PriceFactor,AlertH,MS_ForVal,SymbolY)" & _
                                         " Values (1,'" & Replace(xSymbolT, "'", "''") & "','" & Replace(xDesc, "'", "''") & "',3," & If(preAmnt = "", "0", SqlNumber(preAmnt)) & "," & xCurID & ",0,0,1,0,0,'" & Replace(xSymbolT, "'", "''") & "')"
                    ExecSql(sqlN)
                    addSec = True
                    ' The new SID is read back by the truncated symbol, the same key the
                    ' 10-character fallback uses.
                    xSID = CInt(ExecSqlScalar("SELECT SID From TblSecurity where Symbol='" & Replace(xSymbolT, "'", "''") & "'"))

                End If

                If cmbFee.SelectedIndex >= 0 Then
                    preFee = CStr(ROW.Cells(cmbFee.SelectedIndex).Value.ToString.Replace(",", "."))
                End If

                If cmbOtherFee.SelectedIndex >= 0 Then
                    preOtherFee = CStr(ROW.Cells(cmbOtherFee.SelectedIndex).Value.ToString.Replace(",", "."))
                End If

                If cmbInterest.SelectedIndex >= 0 Then
                    preAci = CStr(ROW.Cells(cmbInterest.SelectedIndex).Value.ToString.Replace(",", "."))
                End If

                If cmbTax.SelectedIndex >= 0 Then
                    preTaxWithHeld = CStr(ROW.Cells(cmbTax.SelectedIndex).Value.ToString.Replace(",", "."))
                End If

                If Not tXRfill.Visible Then
                    ' A zero exchange rate, from the column or the fill box, is replaced by 1, so
                    ' AmountBase does not become 0.
                    preXR = CStr(ROW.Cells(cmbXRate.SelectedIndex - 1).Value.ToString.Replace(",", "."))
                    If cDecX(preXR) = 0 Then preXR = "1"
                Else
                    If cDecX(tXRfill.EditValue) = 0 Then
                        preXR = "1"
                    Else
                        preXR = tXRfill.EditValue.ToString.Replace(",", ".")
                    End If

                End If

                Dim xPreP As Double = 0
                Dim xPreQ As Double = 0
                Dim preTot As Double = 0
                Dim preAmntT As String = "0"
                Dim preTaxT As String = "0"
                ' SqlNumber throws on an empty string, so every blank numeric field is set to "0"
                ' before the INSERT.
                If preAmnt = "" Then preAmnt = "0"
                If preFee = "" Then preFee = "0"
                If preOtherFee = "" Then preOtherFee = "0"
                If preAci = "" Then preAci = "0"
                If preTaxWithHeld = "" Then preTaxWithHeld = "0"
                If preAmount = "" Then preAmount = "0"

                carpan = CarpanKontrol(xAID)
                If preQty = "" Then
                    preQty = "0"
                    preAmntT = CStr(CDbl(preAmnt) * carpan)
                Else
                    xPreP = Convert.ToDouble(preAmnt, New CultureInfo("en-US"))
                    xPreQ = Convert.ToDouble(preQty, New CultureInfo("en-US"))
                    preTot = (xPreP) * xPreQ * carpan
                    preAmntT = Convert.ToString(preTot, New CultureInfo("en-US"))
                End If

                ' The counter advances once per inserted row, giving each transaction a distinct
                ' OrderNo within this import.
                xTransID += 1

                preAmntT = preAmount

                ' A blank description is filled from the matched security's Description, or an
                ' empty string when there is none.
                If xDesc.Trim.Equals("") Then
                    If Not xSID.ToString.Equals("") Then
                        xDesc = CStr(SwNz.NZ(Dlookup("Description", "tblSecurity", "SID=" & xSID.ToString), ""))
                    End If
                End If

                ' Every numeric field is stored as its absolute value, so signs in the file are
                ' dropped. Balance and ShareBal start at 0, and CalculateBalances runs after the
                ' loop. AmountBase is XRate times Amount rounded to two places; for example, 1.5 ×
                ' 100.333 = 150.4995 is stored as 150.50. The trailing SELECT returns the highest
                ' TID, which is taken as this row's id.
                Dim sqlStr As String = "INSERT INTO tblTransaction (lnkPFID, lnkActionID, lnkStatusID, lnkSID, lnkLotID, TDate, Quantity, ShareBal, Price, Fee, AccruedInt, TaxWithHeld, Amount, Balance, lnkCurID, Note, TDescription, XRate, AmountBase, OtherFee, OrderNo) values (" & _
                Convert.ToString(xID) & "," & _
                Convert.ToString(xAID) & "," & _
                Convert.ToString(xSTID) & "," & _
                Convert.ToString(xSID) & "," & _
                Convert.ToString(xLotID) & ",'" & _
                xTDate.ToString("yyyy-MM-dd") & "',abs(" & _
                SqlNumber(preQty) & "),0,abs(" & _
                SqlNumber(preAmnt) & "),abs(" & _
                SqlNumber(preFee) & "),abs(" & _
                SqlNumber(preAci) & "),abs(" & _
                SqlNumber(preTaxWithHeld) & "),abs(" & _
                SqlNumber(preAmntT) & "),0," & _
                Convert.ToString(xCurID) & ",'" & _
                xNote & "','" & _
                Replace(xDesc, "'", "''") & "'," & _
                SqlNumber(preXR) & ",round(" & _
                SqlNumber(preXR) & "*" & _
                SqlNumber(preAmntT) & ",2),abs(" & _
                SqlNumber(preOtherFee) & ")," & _
                Convert.ToString(xTransID) & ");Select max(TID) from tblTransaction"

                Dim tID As Long = ExecSqlScalar(sqlStr)

                ' The stored row is read back, already made absolute, and passed to Calculation.
                ' Its result replaces Amount, and AmountBase is recomputed from the XRate already
                ' saved on the row.
                Dim da As DataTable = ExecSqlDT("Select lnkSID,lnkActionID,abs(Quantity),abs(Price),abs(Fee),abs(AccruedInt),abs(TaxWithHeld),abs(OtherFee),abs(Amount) from tblTransaction where TID=" & tID)

                If Not da Is Nothing Then
                    If da.Rows.Count > 0 Then
                        With da
                            Dim eR As DataRow = .Rows(0)
                            Dim amount1 As Double = Calculation(cIntX(eR.Item(0)), cIntX(eR.Item(1)), CDbl(cDecX(eR.Item(2))), _
                            CDbl(cDecX(eR.Item(3))), CDbl(cDecX(eR.Item(4))), CDbl(cDecX(eR.Item(5))), _
                            CDbl(cDecX(eR.Item(6))), CDbl(cDecX(eR.Item(7))), CDbl(cDecX(eR.Item(8))))
                            ' The comma is replaced so the number is written with a decimal point
                            ' in locales that use a comma.
                            ExecSql("Update tblTransaction set Amount=" & amount1.ToString.Replace(",", ".") & ",AmountBase=round(" & amount1.ToString.Replace(",", ".") & "*XRate,2) where TID=" & tID)
                            eR = Nothing
                        End With
                    End If

                End If

            Next
            ' Balances are calculated once, after every selected row has been inserted.
            CalculateBalances()

            If isLoaded("fTransaction") Then
                ' An open transaction list is reloaded either fully or for the selected portfolio,
                ' depending on xSelPF.
                If xSelPF = 0 Then
                    fTransaction.TblTransactionTableAdapter.Fill(fTransaction.DsTransaction.tblTransaction)
                    fTransaction.ResetSymbol()
                Else
                    fTransaction.TblTransactionTableAdapter.FillByPFID(fTransaction.DsTransaction.tblTransaction, xSelPF)
                    fTransaction.ResetSymbol()
                End If
            End If
            NeedRefresh()
            If isLoaded("fSecurityList") Then fSecurityList.DataRefresh()

            If isLoaded("fTransaction") Then fTransaction.DataRefresh()

            Me.Cursor = Cursors.Default
            WaitScreen2.Close()
            Dim msgx As String = "Import completed!"
            ' The extra notice appears when at least one security was created during this import.
            If addSec = True Then msgx &= vbNewLine & "New security(ies) added to the Security List.Please fill out the information for each security in the Security List!"
            SwMsgI(msgx)


            ' The form closes only after a successful import, and an error leaves it open with its
            ' mappings intact.
            Me.Close()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            WaitScreen2.Close()
            SwMsgC("Error occured!" & vbNewLine & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Parses with the invariant culture and formats with "R", so the SQL text always uses a
    ''' decimal point and keeps full double precision. The invariant culture reads a comma as a
    ''' group separator ("1,5" would become 15), which is why callers replace commas with points
    ''' first. An empty or non-numeric string throws.
    ''' </summary>
    Private Function SqlNumber(ByVal value As String) As String
        Return Convert.ToDouble(value, CultureInfo.InvariantCulture).ToString("R", CultureInfo.InvariantCulture)
    End Function

End Class
