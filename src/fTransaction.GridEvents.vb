' Drives the transaction grid: it exports the grid to files, keeps a running-total column, loads
' one portfolio's transactions or all of them, gives new rows their defaults, reorders rows within
' a day, shows last-update tooltips and fills the footer total. Choosing a portfolio reloads the
' grid and stores the choice in sysGV under ActivePF. Each reload raises Layout, which rebuilds
' the cumulatives map that the unbound column reads. Shared form state holds it together: vLoad,
' lockUpdates, xSelPF and xSelCurParity. After a row is reordered or its rate refreshed, balances
' are recalculated when CalculateON is set, the grid is reloaded from the database, and focus is
' put back near the moved row.
Partial Public Class fTransaction
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Nothing is exported when the save dialog returns an empty path. Otherwise the file is
    ''' written and then opened with its default program.
    ''' </summary>
    Private Sub OnPDFClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim xCSV As String
        xCSV = Sw.SwShowSaveFileDialog("PDF Document", "PDF Documents|*.pdf")
        If xCSV <> "" Then
            gv.ExportToPdf(xCSV)
            Sw.SwOpenFile(xCSV)
        End If
    End Sub
    ''' <summary>
    ''' Works like the PDF export, but writes plain text with the grid's default text options.
    ''' </summary>
    Private Sub OnTXTClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim xCSV As String
        xCSV = Sw.SwShowSaveFileDialog("TXT Document", "TXT Documents|*.txt")
        If xCSV <> "" Then
            gv.ExportToText(xCSV)
            Sw.SwOpenFile(xCSV)
        End If
    End Sub
    ''' <summary>
    ''' The options below set the separator to a semicolon and turn off quoting of strings that
    ''' contain it. Value mode writes raw cell values instead of formatted display text, so the file
    ''' reads back as numbers and dates.
    ''' </summary>
    Private Sub OnCSVClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim xCSV As String
        xCSV = Sw.SwShowSaveFileDialog("CSV File", "CSV (Comma delimiter) (*.csv)|*.csv")
        If xCSV <> "" Then
            Dim options As New DevExpress.XtraPrinting.TextExportOptions()
            options.Separator = ";"
            options.QuoteStringsWithSeparators = False
            options.TextExportMode = DevExpress.XtraPrinting.TextExportMode.Value
            gv.ExportToText(xCSV, options)
            Sw.SwOpenFile(xCSV)
        End If
    End Sub
    ''' <summary>
    ''' Walks the data rows in view order, which reflects sorting and filtering, and adds up Amount
    ''' as it goes. Each running total is keyed by the row's data-source index, because the unbound
    ''' column callback is given that index. For example, amounts 100, -30 and 50 in view order
    ''' store 100, 70 and 120.
    ''' </summary>
    Private Sub FillCumulativeData()
        ' Earlier totals are dropped first, so a change of sort or filter leaves no stale values.
        cumulatives.Clear()
        Dim totalVal As Decimal = Decimal.Zero
        For i As Integer = 0 To gv.DataRowCount - 1
            totalVal += Sw.cDecX(gv.GetRowCellValue(i, "Amount"))
            cumulatives.Add(gv.GetDataSourceRowIndex(i), totalVal)
        Next
    End Sub

    ''' <summary>
    ''' Only colCumulative is served here, and its value is read from the map that
    ''' FillCumulativeData last built. The map has to be current for the row's source index.
    ''' </summary>
    Private Sub gv_CustomUnboundColumnData(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles gv.CustomUnboundColumnData
        If e.Column.FieldName = "colCumulative" Then
            e.Value = cumulatives(e.ListSourceRowIndex)
        End If
    End Sub
    ''' <summary>
    ''' Every layout change, such as sorting, filtering or reloading, rebuilds the running totals.
    ''' The lockUpdates flag stops the rebuild from recursing if BeginUpdate or EndUpdate raise
    ''' Layout again.
    ''' </summary>
    Private Sub gv_Layout(ByVal sender As Object, ByVal e As EventArgs) Handles gv.Layout
        If Not lockUpdates Then
            lockUpdates = True
            gv.BeginUpdate()
            FillCumulativeData()
            gv.EndUpdate()
            lockUpdates = False
        End If
    End Sub

    ''' <summary>
    ''' Choosing a portfolio in lnkPFID loads it; btnFilter beside it loads the chosen one again.
    ''' </summary>
    Private Sub lnkPFID_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnkPFID.EditValueChanged
        ' Passes xRef 0, so an empty choice shows the warning and clears the grid.
        lnkPFID_EditValueChanged(sender, e, 0)
    End Sub

    Private Sub btnFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilter.Click
        lnkPFID_EditValueChanged(sender, e, 0)
    End Sub

    ''' <summary>
    ''' Does nothing until vLoad is set. An empty choice hides the grid. "ALL" loads every
    ''' transaction and shows the portfolio and currency columns. Any other choice loads that
    ''' portfolio, shows its currency once in tPFCur, and saves the portfolio as ActivePF.
    ''' </summary>
    Private Sub lnkPFID_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs, Optional ByVal xRef As Integer = 0)
        If vLoad Then
            NeedRefresh()
            If lnkPFID.Text.Equals("") Then
                ' With xRef 1 the method leaves before resetting xSelPF, warning or reloading, so
                ' a caller can clear the box quietly.
                If xRef = 1 Then Exit Sub
                xSelPF = 0
                Sw.SwMsgI("Please Type Portfolio")
                TblTransactionTableAdapter.FillByPFID(DsTransaction.tblTransaction, 0)
                labPFCur.Visible = False
                tPFCur.Visible = False
                grd.Visible = False
                Me.Text = "Transactions"
            Else
                xSelPF = lnkPFID.EditValue
                If Not lnkPFID.Text.Equals("ALL") Then
                    gv.OptionsView.ShowFooter = True
                    TblTransactionTableAdapter.FillByPFID(DsTransaction.tblTransaction, lnkPFID.EditValue)
                    Dim xSQL As String = ""
                    ' Dcount decides whether to update the ActivePF row that already has a value
                    ' or to insert a new one.
                    If Sw.Dcount("*", "sysGV", "GVName='ActivePF' and GVValue is not null") > 0 Then
                        ' CLng makes the id a whole number before it is concatenated into the SQL
                        ' text.
                        xSQL = "Update sysGV set GVValue='" & CLng(lnkPFID.EditValue) & "' where GVName='ActivePF'"
                    Else
                        xSQL = "Insert into sysGV (GVName,GVValue) values ('ActivePF','" & CLng(lnkPFID.EditValue) & "')"
                    End If
                    Sw.ExecSql(xSQL)

                    ' For a single portfolio the portfolio and currency columns are hidden, and
                    ' the portfolio's currency is shown once in tPFCur.
                    collnkPFID.Visible = False
                    collnkPFID.VisibleIndex = -1
                    grd.Visible = True
                    ' NZ turns a missing currency lookup into empty text.
                    tPFCur.Text = SwNz.NZ(Sw.ExecSqlScalar("Select Currency from vPFCur where PFID=" & CLng(lnkPFID.EditValue)), "")
                    labPFCur.Visible = True
                    tPFCur.Visible = True
                    collnkCurID.Visible = False
                    Me.Text = "Transactions " & lnkPFID.Text
                Else
                    ' The footer is turned off because the custom summary reads the balance of one
                    ' portfolio, which has no meaning for "ALL".
                    gv.OptionsView.ShowFooter = False
                    TblTransactionTableAdapter.Fill(DsTransaction.tblTransaction)
                    Dim xSQL As String = ""
                    If Sw.Dcount("*", "sysGV", "GVName='ActivePF' and GVValue is not null") > 0 Then
                        ' Under "ALL", ActivePF is stored as 0.
                        xSQL = "Update sysGV set GVValue='0' where GVName='ActivePF'"
                    Else
                        xSQL = "Insert into sysGV (GVName,GVValue) values ('ActivePF','0')"
                    End If
                    Sw.ExecSql(xSQL)
                    collnkPFID.Visible = True
                    collnkPFID.VisibleIndex = 0
                    grd.Visible = True
                    labPFCur.Visible = False
                    tPFCur.Visible = False
                    collnkCurID.Visible = True
                    Me.Text = "Transactions"
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds the new row in the underlying DataView and hands it back through e.NewObject, so the
    ''' binding source uses this pre-filled row. With no portfolio text it returns without setting
    ''' NewObject.
    ''' </summary>
    Private Sub TblTransactionBindingSource_AddingNew(ByVal sender As Object, ByVal e As System.ComponentModel.AddingNewEventArgs) Handles TblTransactionBindingSource.AddingNew
        Try
            If lnkPFID.Text.Equals("") Then Exit Sub
            Dim viewrow As DataView = TblTransactionBindingSource.List
            Dim newRow As DataRowView
            newRow = viewrow.AddNew()
            ' Under "ALL" the portfolio and currency are left blank for the user to fill in.
            If Not lnkPFID.Text.Equals("ALL") Then
                newRow("lnkPFID") = lnkPFID.EditValue
                ' The currency comes from the portfolio's own record in tblPortfolio.
                newRow("lnkCurID") = Sw.Dlookup("lnkCurID", "tblPortfolio", "PFID=" & CLng(lnkPFID.EditValue))
            End If
            newRow("TDate") = Today.Date
            newRow("ShareBal") = 0
            ' The exchange rate starts from xSelCurParity, converted to Decimal.
            newRow("XRate") = Sw.cDecX(xSelCurParity)
            newRow("AmountBase") = 0
            newRow("Balance") = 0
            ' The next id is the largest TID in the table plus one. For example, a maximum of 41
            ' gives 42.
            newRow("TID") = Sw.cIntX(Sw.DMax("TID", "tblTransaction", "")) + 1
            newRow("lnkStatusID") = 1
            newRow("lnkLotID") = 1
            e.NewObject = newRow
            TblTransactionBindingSource.MoveLast()
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub

    Private Sub gv_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gv.FocusedRowChanged
        Try
            ' Leaving a row resets the unsaved-description flag.
            xDescriptionDirty = False
            Dim x As String
            ' The update buttons are disabled while the auto-filter row is focused, and field locks
            ' are reset.
            If e.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
                If fMain.bsiUS.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then fMain.bsiUS.Enabled = False
                If fMain.bsiUA.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then fMain.bsiUA.Enabled = False
            Else
                If fMain.bsiUS.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then fMain.bsiUS.Enabled = True
                If fMain.bsiUA.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then fMain.bsiUA.Enabled = True
            End If
            If gv.FocusedRowHandle <> DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
                ' When the row has no action value, FieldLock is not called, so the field locks
                ' from the previous row stay in place.
                If gv.GetFocusedRowCellValue(collnkActionID) Is Nothing Then Exit Sub
                x = gv.GetFocusedRowCellValue(collnkActionID).ToString
                ' The row's action id, converted to an integer, sets which fields are locked for
                ' that row handle.
                FieldLock(Sw.cIntX(x), e.FocusedRowHandle)
            Else
                ResetLock()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Moves the first selected row up by one within its date by swapping its OrderNo with the row
    ''' just above it. Dates are matched on the first 10 characters of tDate in yyyy-MM-dd form. For
    ''' example, a row with OrderNo 3 becomes 2, and the row that had 2 becomes 3.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            If gv.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then Sw.SwMsgE("Filter row!") : Exit Sub
            If gv.RowCount = 1 Then Sw.SwMsgE("No record to sort!") : Exit Sub
            Me.Cursor = Cursors.WaitCursor
            Dim vi As Integer = gv.GetVisibleIndex(gv.FocusedRowHandle), fh As Integer = gv.FocusedRowHandle
            Dim IARows As Integer = gv.GetSelectedRows()(0)
            Dim x As Date = gv.GetRow(IARows)("TDate")
            Dim y As Object = gv.GetRow(IARows)("TID")
            Dim n As Object = gv.GetRow(IARows)("OrderNo")
            ' A row with OrderNo 1 is already first for its date, so nothing changes.
            If n > 1 Then
                Dim m As String = Sw.DMax("OrderNo", "tblTransaction", "substr(tDate,1,10)='" & x.ToString("yyyy-MM-dd") & "'")
                ' The neighbour is renumbered before this row. If this row were set to n-1 first,
                ' the OrderNo=n-1 update would also match it and set it back to n.
                Sw.ExecSql("UPDATE TBLTRANSACTION SET ORDERNO=" & Convert.ToString(n) & " WHERE substr(tDate,1,10)='" & x.ToString("yyyy-MM-dd") & "' AND ORDERNO=" & Convert.ToString(n - 1))
                Sw.ExecSql("UPDATE TBLTRANSACTION SET ORDERNO = " & Convert.ToString(n - 1) & " WHERE TID=" & Convert.ToString(y))
                ' Balances depend on the order of transactions, so they are recalculated before
                ' the grid reloads.
                If CalculateON Then CalculateBalances(0, 0, True)
                If Not lnkPFID.Text.Equals("ALL") Then
                    TblTransactionTableAdapter.FillByPFID(DsTransaction.tblTransaction, lnkPFID.EditValue)
                Else
                    TblTransactionTableAdapter.Fill(DsTransaction.tblTransaction)
                End If
                ' After the reload, the top row and focus move up one place to follow the moved
                ' row, and never go below 0.
                If vi > 0 Then vi -= 1
                If fh > 0 Then fh -= 1
                If gv.RowCount >= vi Then
                    gv.TopRowIndex = vi
                    gv.FocusedRowHandle = fh
                End If
            End If
        Catch exX As Exception
            ' The cursor is reset here and again in Finally, so it goes back to normal on every
            ' path.
            Me.Cursor = Cursors.Default
            Sw.SwMsgC("Error occured!" & vbNewLine & exX.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors Button1 but moves the row down. m is the highest OrderNo on that date, and the swap
    ''' runs only while the row sits below it.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            If gv.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then Sw.SwMsgE("Filter row!") : Exit Sub
            If gv.RowCount = 1 Then Sw.SwMsgE("No record to sort!") : Exit Sub
            Dim vi As Integer = gv.GetVisibleIndex(gv.FocusedRowHandle), fh As Integer = gv.FocusedRowHandle
            Dim IARows As Integer = gv.GetSelectedRows()(0)
            Dim x As Date = gv.GetRow(IARows)("TDate")
            Dim y As Object = gv.GetRow(IARows)("TID")
            Dim n As Object = gv.GetRow(IARows)("OrderNo")
            Dim m As String = Sw.DMax("OrderNo", "tblTransaction", "substr(tDate,1,10)='" & x.ToString("yyyy-MM-dd") & "'")
            If n < m Then
                ' As in Button1, the neighbour with OrderNo n+1 is renumbered before this row is
                ' set to n+1 by TID.
                Sw.ExecSql("UPDATE TBLTRANSACTION SET ORDERNO=" & Convert.ToString(n) & " WHERE substr(tDate,1,10)='" & x.ToString("yyyy-MM-dd") & "' AND ORDERNO=" & Convert.ToString(n + 1))
                Sw.ExecSql("UPDATE TBLTRANSACTION SET ORDERNO = " & Convert.ToString(n + 1) & " WHERE TID=" & Convert.ToString(y))
                If CalculateON Then CalculateBalances(0, 0, True)
                If Not lnkPFID.Text.Equals("ALL") Then
                    TblTransactionTableAdapter.FillByPFID(DsTransaction.tblTransaction, lnkPFID.EditValue)
                Else
                    TblTransactionTableAdapter.Fill(DsTransaction.tblTransaction)
                End If
                ' Top row and focus move down one place to follow the row, but only while they are
                ' below RowCount.
                If vi < gv.RowCount Then vi += 1
                If fh < gv.RowCount Then fh += 1
                If gv.RowCount >= vi Then
                    gv.TopRowIndex = vi
                    gv.FocusedRowHandle = fh

                End If
            End If
        Catch exX As Exception
            Sw.SwMsgC("Error occured!" & vbNewLine & exX.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds tooltips for grd only. Cells in the rate or currency columns show when the rate in
    ''' tblXRate was last updated and from which source. Cells in the security column show the same
    ''' for tblSecurity. Anywhere outside a cell, the column caption is shown.
    ''' </summary>
    Private Sub ToolTipController1_GetActiveObjectInfo(ByVal sender As Object, ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs) Handles ToolTipController1.GetActiveObjectInfo
        If e.SelectedControl IsNot grd Then Return
        Dim info As DevExpress.Utils.ToolTipControlInfo = Nothing
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(grd.GetViewAt(e.ControlMousePosition), DevExpress.XtraGrid.Views.Grid.GridView)
            If view Is Nothing Then Return
            Dim hitInfo As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = view.CalcHitInfo(e.ControlMousePosition)
            If hitInfo.InRowCell Then
                If hitInfo.Column.Name = "colXRate" Or hitInfo.Column.Name = "collnkCurID" Then
                    Dim xCur As Long

                    xCur = SwNz.NZ(gv.GetRowCellValue(hitInfo.RowHandle, "lnkCurID"), 0)
                    ' A currency id of 0 leaves info empty, so no tooltip appears.
                    If xCur <> 0 Then
                        Dim xDate As String, xSource As String

                        xDate = SwNz.NZ(Sw.Dlookup("LastUpdate", "tblXRate", "XRID=" & xCur), "")
                        xSource = SwNz.NZ(Sw.Dlookup("LastUpdateSrc", "tblXRate", "XRID=" & xCur), "")
                        If Not xDate.Equals("") Then
                            xDate = "Last Updated (" & xSource & ") :" & xDate
                            info = New DevExpress.Utils.ToolTipControlInfo(New DevExpress.XtraGrid.Views.Base.CellToolTipInfo(hitInfo.RowHandle, hitInfo.Column, "cell"), Business.SwFormatDateTT(xDate))
                        Else
                            ' Exit Sub inside Try still runs Finally, which sets e.Info to
                            ' Nothing.
                            Exit Sub
                        End If
                    End If

                ElseIf hitInfo.Column Is collnkSID Then
                    If gv.GetRowCellValue(hitInfo.RowHandle, collnkSID) Is Nothing Then
                        Exit Sub
                    Else
                        Dim xSID As Long = gv.GetRowCellValue(hitInfo.RowHandle, collnkSID)
                        Dim xDate As String, xSource As String

                        xDate = SwNz.NZ(Sw.Dlookup("LastUpdate", "tblSecurity", "SID=" & xSID), "")
                        xSource = SwNz.NZ(Sw.Dlookup("LastUpdateSrc", "tblSecurity", "SID=" & xSID), "")
                        If Not xDate.Equals("") Then
                            xDate = "Last Updated (" & xSource & ") :" & xDate
                            info = New DevExpress.Utils.ToolTipControlInfo(New DevExpress.XtraGrid.Views.Base.CellToolTipInfo(hitInfo.RowHandle, hitInfo.Column, "cell"), Business.SwFormatDateTT(xDate))
                        Else
                            Exit Sub
                        End If
                    End If
                End If
            Else
                ' Outside a row cell, such as over a header, the tooltip is the column caption.
                info = New DevExpress.Utils.ToolTipControlInfo(hitInfo.Column, hitInfo.Column.Caption)
            End If
        Catch ex As Exception
        Finally
            e.Info = info
        End Try
    End Sub
    ''' <summary>
    ''' Copies the current XRUSD rate for the focused row's currency into that transaction's XRate,
    ''' then reloads the grid. Nothing happens if the currency, the TID or the rate is zero.
    ''' </summary>
    Public Sub RefreshXRate()
        Try
            If gv.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then Sw.SwMsgE("Filter row!") : Exit Sub
            If gv.RowCount = 1 Then Sw.SwMsgE("No record to update!") : Exit Sub
            Dim lTID As Long = SwNz.NZ(gv.GetFocusedRowCellValue(colTID), 0)
            Dim lCurID As Long = SwNz.NZ(gv.GetFocusedRowCellValue(collnkCurID), 0)
            Dim xNewXR As Decimal, xSQL As String
            If lCurID <> 0 And lTID <> 0 Then
                xNewXR = SwNz.NZ(Sw.Dlookup("XRUSD", "tblXRate", "XRID=" & lCurID), 0)
                If xNewXR <> Decimal.Zero Then
                    ' Commas are replaced with dots so that a decimal comma from the local culture
                    ' still gives a valid SQL number. For example, 1,2345 becomes 1.2345.
                    xSQL = "Update tblTransaction set XRate=" & xNewXR.ToString.Replace(",", ".") & " where TID=" & lTID
                    Sw.ExecSql(xSQL)
                    Dim xRow As Object = gv.FocusedRowHandle
                    ' ClearBeforeFill makes the reload replace the table's rows instead of merging
                    ' into them.
                    TblTransactionTableAdapter.ClearBeforeFill = True
                    If Not lnkPFID.Text.Equals("ALL") Then
                        TblTransactionTableAdapter.FillByPFID(DsTransaction.tblTransaction, lnkPFID.EditValue)
                    Else
                        TblTransactionTableAdapter.Fill(DsTransaction.tblTransaction)
                    End If
                    ' Focus returns to the same row handle, which is a position in the grid and
                    ' not a record.
                    gv.FocusedRowHandle = xRow
                End If
            End If
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The footer total is the stored Balance of the portfolio's latest transaction, ordered by
    ''' TDate and then OrderNo, and it is not a sum over the grid rows. TotalValueReady tells the
    ''' grid that the value is final so it skips per-row accumulation. Because the value comes from
    ''' the database, unsaved edits are not shown.
    ''' </summary>
    Private Sub gv_CustomSummaryCalculate(ByVal sender As Object, ByVal e As DevExpress.Data.CustomSummaryEventArgs) Handles gv.CustomSummaryCalculate
        Try
            If e.IsTotalSummary Then
                e.TotalValueReady = True
                Dim TID As Long = Sw.cIntX(Sw.ExecSqlScalar("Select TID from tblTransaction where lnkPFID=" & Sw.cIntX(lnkPFID.EditValue) & " order by TDate desc,OrderNo desc limit 1"))
                If TID <> 0 Then
                    e.TotalValue = Sw.cDecX(Sw.ExecSqlScalar("Select Balance from tblTransaction where TID=" & TID))
                Else
                    e.TotalValue = 0
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' When Src is 2, the user picks a date in fMetastockDate, which fills xMS_Date, and Metastock
    ''' prices and rates are imported for that date. Any other value imports from Yahoo Finance.
    ''' DataRefresh runs after either path.
    ''' </summary>
    Public Sub UpdateAll(Optional ByVal Src As Integer = 1, Optional ByVal Tip As Integer = 1)
        Try
            If Src = 2 Then
                ' xMS_Date is cleared first so that a cancelled dialog, or one left blank, skips
                ' the import.
                xMS_Date = ""
                If (fMetastockDate.ShowDialog() = Windows.Forms.DialogResult.OK) And Not xMS_Date.Equals("") Then
                    fMain.xMetastock("", xMS_Date, "")
                    fMain.xMetastockXR("", xMS_Date)
                End If
            Else
                fMain.xYahooFinance("", "")
                fMain.xYahooFinanceXR("")
            End If
            DataRefresh()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Sw.SwHata(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
