Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

''' <summary>
''' fTransaction as fMain's Portfolio › Transactions opens it: choosing a portfolio, entering rows in
''' the new-item row, balances and share positions, reordering within a day, the merger dialog.
''' </summary>
Public Class TransactionTests

    ''' <summary>
    ''' Choosing a portfolio loads its rows, shows its currency and is remembered for the next
    ''' opening; ALL loads every portfolio; btnFilter loads the chosen one again; an empty choice
    ''' asks for a portfolio.
    ''' </summary>
    <Fact>
    Public Sub ChoosingAPortfolioLoadsAndRemembersIt()
        Dim xMain As fMain = OpenMain()
        AddPortfoliosAndSecurities()
        AddTx(1, "2024-01-02", 3, 0, 0, 0, 0, 1000, 1)
        AddTx(1, "2024-01-03", 1, 1, 10, 20, 0, -200, 1)
        AddTx(2, "2024-01-02", 3, 0, 0, 0, 0, 500, 2)
        Dim xF As fTransaction = OpenTransactions(xMain)
        Assert.False(xF.grd.Visible)

        xF.lnkPFID.EditValue = 2L
        Assert.Equal(1, xF.gv.DataRowCount)
        Assert.Equal("EUR", xF.tPFCur.Text)
        Assert.Equal("Transactions Other", xF.Text)
        Assert.False(xF.collnkPFID.Visible)
        Assert.Equal("2", Scalar("SELECT GVValue FROM sysGV WHERE GVName='ActivePF'").ToString)

        xF.lnkPFID.EditValue = 0L
        Assert.Equal(3, xF.gv.DataRowCount)
        Assert.True(xF.collnkPFID.Visible)
        Assert.Equal("Transactions", xF.Text)
        Assert.Equal("0", Scalar("SELECT GVValue FROM sysGV WHERE GVName='ActivePF'").ToString)

        xF.lnkPFID.EditValue = 1L
        Assert.Equal(2, xF.gv.DataRowCount)
        AddTx(1, "2024-01-04", 3, 0, 0, 0, 0, 50, 1)
        xF.btnFilter.Visible = True ' the designer hides it
        xF.btnFilter.PerformClick()
        Assert.Equal(3, xF.gv.DataRowCount)

        XtraMessageBox.Answers.Enqueue(DialogResult.OK)
        xF.lnkPFID.EditValue = Nothing
        Assert.Equal("Please Type Portfolio", XtraMessageBox.Shown.Last)
        Assert.False(xF.grd.Visible)

        xF.lnkPFID.EditValue = 1L
        xF.Close()
        xF = OpenTransactions(xMain)
        Assert.Equal(1L, CLng(xF.lnkPFID.EditValue))
        Assert.Equal("Transactions Main", xF.Text)
        Assert.Equal(3, xF.gv.DataRowCount)
        xMain.Close()
    End Sub

    ''' <summary>
    ''' A deposit, a buy and a sell typed into the new-item row: the cells fill as the action asks,
    ''' each save gets its OrderNo and the cash balance, share balance and average cost follow a
    ''' hand calculation; a snapshot of AAA taken after its trades is flagged as changed.
    ''' </summary>
    <Fact>
    Public Sub EnteredRowsAreSavedWithBalancesAndShares()
        Dim xMain As fMain = OpenMain()
        AddPortfoliosAndSecurities()
        Sw.ExecSql("INSERT INTO tblH (HID, HDate, HChange) VALUES (1, '2024-01-01', 0), (2, '2024-01-05', 0), (3, '2024-01-05', 0)")
        Sw.ExecSql("INSERT INTO tblH_Position (lnkHID, Symbol) VALUES (1, 'AAA'), (2, 'AAA'), (3, 'BBB')")
        Dim xF As fTransaction = OpenTransactions(xMain)
        xF.lnkPFID.EditValue = 1L

        xF.btnAppendSecurity.PerformClick()
        Assert.Equal(1L, CLng(xF.gv.GetFocusedRowCellValue(xF.collnkPFID)))
        Assert.Equal(1L, CLng(xF.gv.GetFocusedRowCellValue(xF.collnkCurID)))
        Enter(xF, xF.colTDate, #1/2/2024#)
        Enter(xF, xF.collnkActionID, 3L)
        Assert.Equal(0L, CLng(xF.gv.GetFocusedRowCellValue(xF.collnkSID)))
        Assert.Equal("CASH", xF.gv.GetFocusedRowCellValue(xF.colTDescription))
        Assert.False(xF.colQuantity.OptionsColumn.AllowEdit)
        Enter(xF, xF.colAmount, 10000D)
        Enter(xF, xF.colXRate, 1D)
        Assert.True(xF.gv.UpdateCurrentRow())

        xF.btnAppendSecurity.PerformClick()
        Assert.Equal(1D, CDec(xF.gv.GetFocusedRowCellValue(xF.colXRate)))
        Enter(xF, xF.colTDate, #1/2/2024#)
        Enter(xF, xF.collnkActionID, 1L)
        Assert.True(xF.colQuantity.OptionsColumn.AllowEdit)
        Enter(xF, xF.collnkSID, 1L)
        Assert.Equal("Alpha", xF.gv.GetFocusedRowCellValue(xF.colTDescription))
        Enter(xF, xF.colQuantity, 100)
        Enter(xF, xF.colPrice, 10D)
        Enter(xF, xF.colFee, 5D)
        Assert.Equal(-1005D, CDec(xF.gv.GetFocusedRowCellValue(xF.colAmount)))
        Assert.True(xF.gv.UpdateCurrentRow())

        xF.btnAppendSecurity.PerformClick()
        Enter(xF, xF.colTDate, #1/3/2024#)
        Enter(xF, xF.collnkActionID, 2L)
        Enter(xF, xF.collnkSID, 1L)
        Enter(xF, xF.colQuantity, 30)
        Enter(xF, xF.colPrice, 15D)
        Enter(xF, xF.colFee, 5D)
        Assert.True(xF.gv.UpdateCurrentRow())

        Assert.Equal("1:3:10000:0:|2:1:8995:100:10.05|1:2:9440:70:10.05", Rows())
        Assert.Equal(9440.0, CDbl(Scalar("SELECT PFBalance FROM tblPortFolio WHERE PFID=1")))
        Assert.Equal(#1/2/2024#, CDate(Scalar("SELECT PFFirstDate FROM tblPortFolio WHERE PFID=1")))
        Assert.Equal(#1/3/2024#, CDate(Scalar("SELECT PFLastDate FROM tblPortFolio WHERE PFID=1")))
        Assert.Equal("0,1,0", Scalar("SELECT group_concat(HChange) FROM (SELECT HChange FROM tblH ORDER BY HID)").ToString)
        Assert.Equal(3, xF.gv.DataRowCount)
        xMain.Close()
    End Sub

    ''' <summary>
    ''' A symbol typed in the security cell that is not in the list: on Yes fSecurity opens with it,
    ''' and once saved the row takes the new security and its description.
    ''' </summary>
    <Fact>
    Public Sub AnUnknownSymbolOpensTheSecurityDialog()
        Dim xMain As fMain = OpenMain()
        AddPortfoliosAndSecurities()
        Dim xF As fTransaction = OpenTransactions(xMain)
        xF.lnkPFID.EditValue = 1L
        xF.btnAppendSecurity.PerformClick()
        Enter(xF, xF.collnkActionID, 1L)
        xF.gv.FocusedColumn = xF.collnkSID
        xF.gv.ShowEditor()
        xF.gv.ActiveEditor.Controls.OfType(Of ComboBox).First.Text = "CCC"
        Dim xSymbol As String = ""
        XtraMessageBox.Answers.Enqueue(DialogResult.Yes)
        WithDialogs(Sub(f)
                        Dim xS As fSecurity = f
                        xSymbol = xS.Symbol.Text
                        xS.Description.Text = "Gamma"
                        xS.lnkTypeID.EditValue = 1L
                        xS.lnkCurrencyID.EditValue = 1L
                        xS.lnkSourceID.EditValue = 4L
                        xS.btnOK.PerformClick()
                    End Sub, Sub() xF.gv.CloseEditor())
        Assert.Equal("Would you like to enter the new Symbol 'CCC'?", XtraMessageBox.Shown.Last)
        Assert.Equal("CCC", xSymbol)
        Dim xSID As Long = CLng(Scalar("SELECT SID FROM tblSecurity WHERE Symbol='CCC'"))
        Assert.Equal(xSID, CLng(xF.gv.GetFocusedRowCellValue(xF.collnkSID)))
        Assert.Equal("Gamma", xF.gv.GetFocusedRowCellValue(xF.colTDescription))
        xF.gv.CancelUpdateCurrentRow()
        xMain.Close()
    End Sub

    ''' <summary>
    ''' Editing a saved row recomputes its amount and the balances; deleting asks first (No keeps
    ''' the row), and the buttons refuse the new-item row.
    ''' </summary>
    <Fact>
    Public Sub EditAndDeleteRecomputeTheBalances()
        Dim xMain As fMain = OpenMain()
        AddPortfoliosAndSecurities()
        AddTx(1, "2024-01-02", 3, 0, 0, 0, 0, 10000, 1)
        AddTx(1, "2024-01-03", 1, 1, 100, 10, 0, -1000, 1)
        AddTx(1, "2024-01-04", 4, 0, 0, 0, 0, -500, 1)
        Dim xF As fTransaction = OpenTransactions(xMain)
        xF.lnkPFID.EditValue = 1L

        xF.gv.FocusedRowHandle = 1
        Enter(xF, xF.colQuantity, 200)
        Assert.Equal(-2000D, CDec(xF.gv.GetFocusedRowCellValue(xF.colAmount)))
        Assert.True(xF.gv.UpdateCurrentRow())
        Assert.Equal("1:3:10000::|1:1:8000:200:10|1:4:7500::", Rows())

        xF.gv.FocusedRowHandle = GridControl.NewItemRowHandle
        XtraMessageBox.Answers.Enqueue(DialogResult.OK)
        xF.btnDeleteSecurity.PerformClick()
        Assert.Equal("New Item Row", XtraMessageBox.Shown.Last)

        xF.gv.FocusedRowHandle = 1
        XtraMessageBox.Answers.Enqueue(DialogResult.No)
        xF.btnDeleteSecurity.PerformClick()
        Assert.Equal(3L, CLng(Scalar("SELECT count(*) FROM tblTransaction")))
        XtraMessageBox.Answers.Enqueue(DialogResult.Yes)
        xF.btnDeleteSecurity.PerformClick()
        Assert.Equal("1:3:10000::|1:4:9500::", Rows())
        Assert.Equal(9500.0, CDbl(Scalar("SELECT PFBalance FROM tblPortFolio WHERE PFID=1")))
        xMain.Close()
    End Sub

    ''' <summary>
    ''' With Quick Entry a saved row gets no balance; Compute All Transactions for ALL then writes
    ''' cash balances, share balances, costs and average costs of every portfolio, checked against
    ''' a hand calculation (deposit, buys, sell, dividend, shares transferred in, withdrawal).
    ''' </summary>
    <Fact>
    Public Sub ComputeAllTransactionsWritesBalancesAndShares()
        Dim xMain As fMain = OpenMain()
        AddPortfoliosAndSecurities()
        AddTx(1, "2024-01-02", 3, 0, 0, 0, 0, 10000, 1)
        AddTx(1, "2024-01-02", 1, 1, 100, 10, 5, -1005, 2)
        AddTx(1, "2024-01-03", 1, 1, 50, 12, 0, -600, 1)
        AddTx(1, "2024-01-03", 2, 1, 30, 15, 5, 445, 2)
        AddTx(1, "2024-01-03", 16, 1, 0, 0, 0, 20, 3)
        ' BBB's first row is a dividend, which sets no average cost of its own
        AddTx(1, "2024-01-04", 16, 2, 0, 0, 0, 5, 0)
        AddTx(1, "2024-01-04", 3, 2, 10, 50, 0, 500, 1)
        AddTx(1, "2024-01-04", 1, 2, 10, 60, 0, -600, 2)
        AddTx(2, "2024-01-02", 3, 0, 0, 0, 0, 500, 3)
        AddTx(2, "2024-01-02", 4, 0, 0, 0, 0, -200, 4)
        Dim xF As fTransaction = OpenTransactions(xMain)
        xF.lnkPFID.EditValue = 2L
        xF.ckhOnOff.Checked = True
        Assert.True(xF.btnWarn.Visible)
        xF.btnAppendSecurity.PerformClick()
        Enter(xF, xF.colTDate, #1/5/2024#)
        Enter(xF, xF.collnkActionID, 3L)
        Enter(xF, xF.colAmount, 100D)
        Enter(xF, xF.colXRate, 1D)
        Assert.True(xF.gv.UpdateCurrentRow())
        Assert.Equal("1:3:0:0:", Rows(2).Split("|"c).Last)

        xF.lnkPFID.EditValue = 0L
        xF.gv.FocusedRowHandle = 0
        xF.btnWarn.PerformClick()
        Assert.Equal("1:3:10000:0:|2:1:8995:100:10.05|1:1:8395:150:10.7|2:2:8840:120:10.7|3:16:8860:120:10.7|0:16:8865:0:0|1:3:8865:10:50|2:1:8265:20:55", Rows(1))
        Assert.Equal("1284,1100", Scalar("SELECT AmtBal||','||(SELECT AmtBal FROM tblTransaction WHERE lnkSID=2 AND OrderNo=2) FROM tblTransaction WHERE lnkActionID=16 AND lnkSID=1").ToString)
        Assert.Equal("3:3:500:0:|4:4:300:0:|1:3:400:0:", Rows(2))
        Assert.Equal(8265.0, CDbl(Scalar("SELECT PFBalance FROM tblPortFolio WHERE PFID=1")))
        Assert.Equal(400.0, CDbl(Scalar("SELECT PFBalance FROM tblPortFolio WHERE PFID=2")))
        Assert.False(xF.ckhOnOff.Checked)
        Assert.False(xF.btnWarn.Visible)
        xMain.Close()
    End Sub

    ''' <summary>
    ''' The up and down buttons swap a row with its neighbour of the same day and recompute the
    ''' balances; the first row of a day stays; the filter row is refused.
    ''' </summary>
    <Fact>
    Public Sub UpAndDownReorderWithinADay()
        Dim xMain As fMain = OpenMain()
        AddPortfoliosAndSecurities()
        AddTx(1, "2024-01-02", 3, 0, 0, 0, 0, 1000, 1)
        AddTx(1, "2024-01-02", 4, 0, 0, 0, 0, -300, 2)
        AddTx(1, "2024-01-03", 3, 0, 0, 0, 0, 500, 1)
        Dim xF As fTransaction = OpenTransactions(xMain)
        xF.lnkPFID.EditValue = 1L

        xF.gv.FocusedRowHandle = 1
        xF.Button1.PerformClick()
        Assert.Equal("1:4:-300:0:|2:3:700:0:|1:3:1200:0:", Rows(1))
        xF.gv.FocusedRowHandle = 0
        xF.Button1.PerformClick()
        Assert.Equal("1:4:-300:0:|2:3:700:0:|1:3:1200:0:", Rows(1))
        xF.Button2.PerformClick()
        Assert.Equal("1:3:1000:0:|2:4:700:0:|1:3:1200:0:", Rows(1))

        xF.gv.FocusedRowHandle = GridControl.AutoFilterRowHandle
        XtraMessageBox.Answers.Enqueue(DialogResult.OK)
        xF.Button1.PerformClick()
        Assert.Equal("Filter row!", XtraMessageBox.Shown.Last)
        xMain.Close()
    End Sub

    ''' <summary>The merger button opens the merger dialog with every security (and CASH, NOTE) in both lists.</summary>
    <Fact>
    Public Sub MergerDialogListsTheSecurities()
        Dim xMain As fMain = OpenMain()
        AddPortfoliosAndSecurities()
        Dim xF As fTransaction = OpenTransactions(xMain)
        Dim xSymbols As New List(Of String)
        Dim xOld As Integer = 0
        WithDialogs(Sub(f)
                        Dim xM As fMerge = f
                        For Each xR As DataRowView In CType(xM.cNew.Properties.DataSource, DataView)
                            xSymbols.Add(xR("Symbol").ToString)
                        Next
                        xOld = CType(xM.cOld.Properties.DataSource, DataView).Count
                        xM.Close()
                    End Sub, Sub() xF.btnMerge.PerformClick())
        Assert.Equal(New String() {"AAA", "BBB", "CASH", "NOTE"}, xSymbols.ToArray)
        Assert.Equal(4, xOld)
        xMain.Close()
    End Sub

    ''' <summary>
    ''' The amount each action computes from quantity, price and fees (or forces from what was
    ''' typed), and the cells each action locks.
    ''' </summary>
    <Fact>
    Public Sub CalculationFollowsTheAction()
        Dim xMain As fMain = OpenMain()
        AddPortfoliosAndSecurities()
        Dim xF As fTransaction = OpenTransactions(xMain)
        xF.lnkPFID.EditValue = 1L
        Dim xRow = Sub(action As Long, sid As Long)
                       xF.gv.CancelUpdateCurrentRow()
                       xF.btnAppendSecurity.PerformClick()
                       Enter(xF, xF.collnkActionID, action)
                       If sid <> 0 Then Enter(xF, xF.collnkSID, sid)
                   End Sub
        Dim xAmount = Function() CDec(xF.gv.GetFocusedRowCellValue(xF.colAmount))

        ' buy and sell: amount and base amount from quantity, price, fee, accrued interest and other fee
        For Each xCase As Decimal() In {New Decimal() {1, -1008D, -1108.8D}, New Decimal() {2, 996D, 1095.6D}}
            xRow(CLng(xCase(0)), 1)
            Enter(xF, xF.colXRate, 1.1D)
            Enter(xF, xF.colQuantity, 100)
            Enter(xF, xF.colPrice, 10D)
            Enter(xF, xF.colFee, 5D)
            Enter(xF, xF.colAccruedInt, 2D)
            Enter(xF, xF.colOtherFee, 1D)
            Assert.Equal(xCase(1), xAmount())
            Assert.Equal(xCase(2), CDec(xF.gv.GetFocusedRowCellValue(xF.colAmountBase)))
        Next

        ' cash withdrawal and interest paid are forced negative, a dividend stays as typed
        For Each xCase As Decimal() In {New Decimal() {4, 250D, -250D}, New Decimal() {12, 40D, -40D}, New Decimal() {16, 20D, 20D}}
            xRow(CLng(xCase(0)), If(xCase(0) = 16, 1, 0))
            Assert.False(xF.colQuantity.OptionsColumn.AllowEdit)
            Enter(xF, xF.colAmount, xCase(1))
            Assert.Equal(xCase(2), xAmount())
        Next

        ' shares in: fees only, price locked
        xRow(20, 1)
        Assert.False(xF.colPrice.OptionsColumn.AllowEdit)
        Assert.True(xF.colQuantity.OptionsColumn.AllowEdit)
        Enter(xF, xF.colQuantity, 10)
        Enter(xF, xF.colFee, 5D)
        Enter(xF, xF.colOtherFee, 2D)
        Assert.Equal(-7D, xAmount())

        xRow(43, 0)
        Assert.Equal(-1L, CLng(xF.gv.GetFocusedRowCellValue(xF.collnkSID)))
        Assert.Equal("Note Text", xF.gv.GetFocusedRowCellValue(xF.colTDescription))
        xF.gv.CancelUpdateCurrentRow()
        xMain.Close()
    End Sub

    ''' <summary>
    ''' An amount typed against quantity × price opens fTransactionA; each choice derives the price,
    ''' the quantity or the amount, or leaves the row as typed; Cancel repeats the last choice.
    ''' </summary>
    <Fact>
    Public Sub MismatchedAmountAsksWhatToRecalculate()
        Dim xMain As fMain = OpenMain()
        AddPortfoliosAndSecurities()
        Dim xF As fTransaction = OpenTransactions(xMain)
        xF.lnkPFID.EditValue = 1L
        ' choice (fTransactionA's rgC; 0 = Cancel), then quantity, price and amount afterwards
        For Each xCase As Decimal() In {New Decimal() {eRecalculationType.Amount, 100, 12, -1200},
                                       New Decimal() {eRecalculationType.Quantity, 120, 10, -1200},
                                       New Decimal() {eRecalculationType.Price, 100, 10, 1000},
                                       New Decimal() {eRecalculationType.None, 100, 10, 1200},
                                       New Decimal() {0, 100, 10, 1200}}
            xF.gv.CancelUpdateCurrentRow()
            xF.btnAppendSecurity.PerformClick()
            Enter(xF, xF.collnkActionID, 1L)
            Enter(xF, xF.collnkSID, 1L)
            Enter(xF, xF.colQuantity, 100)
            Enter(xF, xF.colPrice, 10D)
            Assert.Equal(-1000D, CDec(xF.gv.GetFocusedRowCellValue(xF.colAmount)))
            Dim xAsked As Integer = 0
            WithDialogs(Sub(f)
                            Dim xA As fTransactionA = f
                            xAsked += 1
                            If xCase(0) = 0 Then
                                xA.SimpleButton2.PerformClick()
                            Else
                                xA.rgC.EditValue = CInt(xCase(0))
                                xA.SimpleButton1.PerformClick()
                            End If
                        End Sub, Sub() Enter(xF, xF.colAmount, 1200D))
            Assert.Equal(1, xAsked)
            Assert.Equal(New Decimal() {xCase(1), xCase(2), xCase(3)},
                         New Decimal() {CDec(xF.gv.GetFocusedRowCellValue(xF.colQuantity)), CDec(xF.gv.GetFocusedRowCellValue(xF.colPrice)), CDec(xF.gv.GetFocusedRowCellValue(xF.colAmount))})
        Next
        xF.gv.CancelUpdateCurrentRow()
        xMain.Close()
    End Sub

    ''' <summary>
    ''' Rows the form refuses, with its messages: no security, no quantity and price (so no amount),
    ''' a zero X-rate, and Borrow on an asset type. Nothing is saved.
    ''' </summary>
    <Fact>
    Public Sub IncompleteRowsAreRefused()
        Dim xMain As fMain = OpenMain()
        AddPortfoliosAndSecurities()
        Dim xF As fTransaction = OpenTransactions(xMain)
        xF.lnkPFID.EditValue = 1L
        xF.btnAppendSecurity.PerformClick()
        Enter(xF, xF.collnkActionID, 1L)
        Assert.False(xF.gv.UpdateCurrentRow())
        Assert.Equal("Symbol field is required!", xF.gv.GetColumnError(xF.collnkSID))
        Assert.Equal("Amount field is required!", xF.gv.GetColumnError(xF.colAmount))
        Assert.Equal("Please enter X-Rate as USD/USD !", xF.gv.GetColumnError(xF.colXRate))

        Enter(xF, xF.collnkSID, 1L)
        Enter(xF, xF.colXRate, 1D)
        Enter(xF, xF.colQuantity, 10)
        Enter(xF, xF.colPrice, 5D)
        Enter(xF, xF.collnkActionID, 22L)
        XtraMessageBox.Answers.Enqueue(DialogResult.OK)
        Assert.False(xF.gv.UpdateCurrentRow())
        Assert.Equal("Wrong Security Type!Change selection!", XtraMessageBox.Shown.Last)
        Assert.Equal(0L, CLng(Scalar("SELECT count(*) FROM tblTransaction")))
        xF.gv.CancelUpdateCurrentRow()
        xMain.Close()
    End Sub

    Private Shared Sub AddPortfoliosAndSecurities()
        Sw.ExecSql("INSERT INTO tblPortFolio (PFID, Portfolio, lnkCurID) VALUES (1, 'Main', 1), (2, 'Other', 2)")
        Sw.ExecSql("INSERT INTO tblSecurity (SID, Symbol, Description, lnkTypeID, lnkCurrencyID, PriceFactor) VALUES (1, 'AAA', 'Alpha', 1, 1, 1), (2, 'BBB', 'Beta', 1, 1, 1)")
    End Sub

    Private Shared Sub AddTx(ByVal pf As Integer, ByVal xDate As String, ByVal action As Integer, ByVal sid As Integer, ByVal qty As Integer, ByVal price As Decimal, ByVal fee As Decimal, ByVal amount As Decimal, ByVal orderNo As Integer)
        Sw.ExecSql(String.Format(Globalization.CultureInfo.InvariantCulture,
            "INSERT INTO tblTransaction (lnkPFID, TDate, lnkActionID, lnkSID, Quantity, Price, Fee, Amount, lnkCurID, XRate, AmountBase, lnkStatusID, lnkLotID, OrderNo) VALUES ({0}, '{1} 00:00:00', {2}, {3}, {4}, {5}, {6}, {7}, 1, 1, {7}, 1, 1, {8})",
            pf, xDate, action, sid, qty, price, fee, amount, orderNo))
    End Sub

    Private Shared Function OpenTransactions(ByVal xMain As fMain) As fTransaction
        xMain.bbiTransaction.PerformClick()
        Pump()
        Return Forms.fTransaction
    End Function

    ''' <summary>Types a value into a cell of the focused row through its in-place editor, as a user does.</summary>
    Private Shared Sub Enter(ByVal xF As fTransaction, ByVal xCol As Columns.GridColumn, ByVal xValue As Object)
        xF.gv.FocusedColumn = xCol
        xF.gv.ShowEditor()
        xF.gv.ActiveEditor.EditValue = xValue
        xF.gv.CloseEditor()
    End Sub

    ''' <summary>OrderNo:Action:Balance:ShareBal:AvgCost of the transactions (of one portfolio) by date and order.</summary>
    Private Shared Function Rows(Optional ByVal pf As Integer = 0) As String
        Return Scalar("SELECT group_concat(x, '|') FROM (SELECT OrderNo||':'||lnkActionID||':'||Balance||':'||ifnull(ShareBal,'')||':'||ifnull(AvgCost,'') AS x FROM tblTransaction WHERE " & pf & " IN (0, lnkPFID) ORDER BY TDate, OrderNo)").ToString
    End Function
End Class
