' Shades transaction grid cells by action type and sign, and recomputes the running cash balance
' of a portfolio's transactions. CalculateBalances first calls HistoryCheck, which flags stored
' history rows for the focused security's symbol as changed, and NeedRefresh, which sets a flag
' row in sysGV. It then walks the portfolio's transactions in date and order-number order, writes
' each row's running balance back, hands the final balance to PF_Update and, unless told not to,
' calls CalculateShares. gv_RowCellStyle reads the same action IDs and lnkSID that the balance
' loop uses.
Imports DevExpress.XtraGrid.Columns, DevExpress.Data
Imports DevExpress.XtraEditors.Repository, DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Mask, DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base, DevExpress.XtraGrid
Imports DevExpress.XtraPrinting
Partial Public Class fTransaction
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Any exception here is swallowed, so a bad cell value only leaves that cell's default look.
    ''' </summary>
    Private Sub gv_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gv.RowCellStyle
        Try
            If e.RowHandle = GridControl.NewItemRowHandle Then e.Appearance.BackColor = Color.LightBlue
            If e.RowHandle <> gv.FocusedRowHandle Then
                ' The brackets make the match exact, so "[Amount]" does not match inside
                ' "[AmountBase]". The unfocused-row check means the focused row never shows red.
                If "[Amount],[Balance],[AmountBase]".IndexOf("[" & e.Column.FieldName & "]") <> -1 Then
                    If IsNumeric(e.CellValue) AndAlso e.CellValue < 0 Then e.Appearance.ForeColor = Color.Red


                End If
            End If


            ' Rows with no action ID keep only the new-row and red coloring above.
            If gv.GetRowCellValue(e.RowHandle, collnkActionID) Is Nothing Then Return
            If gv.GetRowCellValue(e.RowHandle, collnkActionID).ToString.Equals("") Then Return
            Select Case CLng(gv.GetRowCellValue(e.RowHandle, collnkActionID))
                ' These action IDs leave the background untouched.
                Case 1, 2, 5, 6, 7, 8, 9, 10, 22, 23, 43

                Case 3, 4
                    ' For actions 3 and 4 with no security, six input columns are grayed. With a
                    ' security, only accrued interest is grayed.
                    If cIntX(gv.GetRowCellValue(e.RowHandle, collnkSID)) = 0 Then
                        Select Case e.Column.Name
                            Case "colQuantity", "colPrice", "colFee", "colAccruedInt", "colOtherFee", "colTaxWithHeld"
                                e.Appearance.BackColor = Color.LightGray
                            Case Else
                                e.Appearance.BackColor = Color.Transparent
                        End Select
                    Else
                        If e.Column.Name.Equals("colAccruedInt") Then
                            e.Appearance.BackColor = Color.LightGray
                        Else
                            e.Appearance.BackColor = Color.Transparent
                        End If
                    End If


                ' Gives the same six-column gray pattern as case 47 and as actions 3 and 4 without
                ' a security.
                Case 11, 12, 14, 15, 16, 17, 19, 24, 25, 26, 27, 28, 40, 42, 44, 45, 46
                    Select Case e.Column.Name
                        Case "colQuantity", "colPrice", "colFee", "colAccruedInt", "colOtherFee", "colTaxWithHeld"
                            e.Appearance.BackColor = Color.LightGray
                        Case Else
                            e.Appearance.BackColor = Color.Transparent
                    End Select

                ' Only accrued interest is grayed for these actions.
                Case 13, 18
                    If e.Column.Name = "colAccruedInt" Then
                        e.Appearance.BackColor = Color.LightGray
                    Else
                        e.Appearance.BackColor = Color.Transparent
                    End If

                ' Price, accrued interest and tax withheld are grayed. Quantity and fees keep a
                ' transparent background.
                Case 20, 21
                    Select Case e.Column.Name
                        Case "colPrice", "colAccruedInt", "colTaxWithHeld"
                            e.Appearance.BackColor = Color.LightGray
                        Case Else
                            e.Appearance.BackColor = Color.Transparent
                    End Select

                Case 47
                    Select Case e.Column.Name
                        Case "colQuantity", "colPrice", "colFee", "colAccruedInt", "colOtherFee", "colTaxWithHeld"
                            e.Appearance.BackColor = Color.LightGray
                        Case Else
                            e.Appearance.BackColor = Color.Transparent
                    End Select

            End Select
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Sets HChange=1 on every tblH row dated on or after the focused row's date that holds the
    ''' focused security's symbol in either position table. It returns quietly if the date, the SID
    ''' or the looked-up symbol is empty.
    ''' </summary>
    Private Sub HistoryCheck()
        Dim aDate, Symbol, sql As String
        Try
            If CType(gv.GetFocusedRowCellValue(colTDate), Object) Is Nothing Or _
                CType(gv.GetFocusedRowCellValue(collnkSID), Object) Is Nothing Then Return
            aDate = gv.GetFocusedRowCellValue(colTDate).ToString
            If aDate.Equals("") Then Return
            Symbol = Dlookup("Symbol", "tblSecurity", "SID=" & gv.GetFocusedRowCellValue(collnkSID))
            If Symbol.Equals("") Then Return
            sql = "Update tblH set HChange=1 where HID in " & _
                    " ( Select lnkHID from tblH_Position where Symbol='" & Symbol.Replace("'", "''") & "'" & _
                    " union " & _
                    " Select lnkHID from tblH_PositionG where Symbol='" & Symbol.Replace("'", "''") & "'" & _
                    " )  and HDate>='" & SqlTar(aDate) & "'"
            ExecSql(sql)
            ' Reloads the report form's combos only when that form is open.
            If isLoaded("fRep") Then fRep.FillCombos()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sets the NeedRefresh entry to 1, updating it when a non-null value exists and inserting it
    ''' otherwise. Errors are ignored.
    ''' </summary>
    Private Sub NeedRefresh()
        Try
            Dim sql As String = ""
            If Dcount("*", "sysGV", "GVName='NeedRefresh' and GVValue is not null") > 0 Then
                sql = "Update sysGV set GVValue=1 where GVName='NeedRefresh'"
            Else
                sql = "Insert into sysGV (GVName,GVValue) values ('NeedRefresh',1)"
            End If
            ExecSql(sql)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A zero PFID or SID argument means the value is taken from the focused grid row.
    ''' </summary>
    Sub CalculateBalances(Optional ByVal xPFID As Long = 0, Optional ByVal xSID As Long = 0, Optional ByVal CalculateShare As Boolean = True)
        Dim PFID, SID As Long
        Dim dtTr As DataTable
        Dim sql As String
        Dim bal As Decimal
        Try
            HistoryCheck()
            NeedRefresh()
            ' For a Long, comparing with Nothing is comparing with zero.
            If xPFID <> Nothing Then PFID = CLng(xPFID) Else PFID = cIntX(gv.GetFocusedRowCellValue(collnkPFID))
            If PFID = Nothing Then Exit Sub
            sql = "Select TID,Amount,lnkActionID,lnkSID from tblTransaction where lnkPFID=" & PFID & " order by TDate,OrderNo"

            dtTr = ExecSqlDT(sql)
            bal = 0
            If Not dtTr.Rows.Count = 0 Then
                For i As Integer = 0 To dtTr.Rows.Count - 1
                    ' Actions 3 and 4 tied to a security, and the action IDs listed below, carry
                    ' the balance forward unchanged. Each row still gets the current balance
                    ' written.
                    If (dtTr.Rows(i)(2) = 3 Or dtTr.Rows(i)(2) = 4) And _
                        Not cIntX(dtTr.Rows(i)(3)) = 0 Then
                    Else
                        If dtTr.Rows(i)(2) = 7 Then ' Amortization
                        ElseIf dtTr.Rows(i)(2) = 8 Then ' Depreciation
                        ElseIf dtTr.Rows(i)(2) = 13 Then 'Wealth Tax   


                        ElseIf dtTr.Rows(i)(2) = 15 Then 'Enhancement/Improvement
                        ElseIf dtTr.Rows(i)(2) = 18 Then 'Cash Distribution
                        ElseIf dtTr.Rows(i)(2) = 19 Then 'Cash Distribution Return of Capital

                        ElseIf dtTr.Rows(i)(2) = 42 Then 'Other Transactions Invest in Fund 
                        ElseIf dtTr.Rows(i)(2) = 43 Then 'Other Transactions Redeem from Fund 
                        ElseIf dtTr.Rows(i)(2) = 44 Then 'Convert Shares Fund  

                        Else
                            Dim Fee As Decimal = 0
                            ' A null amount counts as 0. Example: a balance of 100.00 plus an
                            ' amount of -25.456 rounds to -25.46, giving 74.54.
                            If Not IsDBNull(dtTr.Rows(i)(1)) Then Fee = Math.Round(dtTr.Rows(i)(1), 2)
                            bal = Math.Round(bal + Fee, 2)
                        End If
                    End If
                    ' The comma is replaced so that a culture writing "74,54" still gives the SQL
                    ' literal 74.54.
                    sql = "Update tblTransaction set Balance=" & bal.ToString.Replace(",", ".") & " where TID=" & dtTr.Rows(i)(0)

                    ExecSql(sql)
                Next
            End If
            dtTr.Dispose()
            ' With no transactions, the portfolio is updated with a balance of 0.
            PF_Update(PFID, bal)
            ' When CalculateShare is False, only cash balances are refreshed.
            If CalculateShare = False Then Exit Sub
            If xSID <> Nothing Then SID = CLng(xSID) Else SID = cIntX(gv.GetFocusedRowCellValue(collnkSID))
            CalculateShares(PFID, SID)
        Catch ex As Exception
            ' Unlike the helpers above, errors here are passed to Sw.SwHata instead of being
            ' ignored.
            Sw.SwHata(ex)
        End Try
    End Sub


End Class
