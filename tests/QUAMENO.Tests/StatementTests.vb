Imports System.Drawing
Imports System.Reflection
Imports DevExpress.XtraEditors

''' <summary>
''' Portfolio > Statements (fRep): the financial statement between two saved snapshots, its detail
''' tabs and its print previews. The data: portfolio Main (USD) with a 1000 deposit before the
''' first snapshot (2024-01-01, cash 1000), then a 5000 deposit, a buy of 100 ACME at 40 (fee 10),
''' a 50 dividend, a 25 advisory fee, a 15 tax, a sell of 40 ACME at 45 (fee 8), and the second
''' snapshot (2024-01-31: cash 3792, 60 ACME at 50 of cost 40.1 each).
''' </summary>
Public Class StatementTests

    Private Const ACME_PRICE As Decimal = 50D

    ''' <summary>The statement between the two snapshots, checked against a hand calculation.</summary>
    <Fact>
    Public Sub FinancialStatementSummarisesThePeriod()
        Dim f As fRep = OpenStatements(AddressOf MainScenario)
        Assert.Equal("USD", f.tPFCur.Text)
        Assert.Equal(New String() {"All", "Main"}, Enumerable.Range(0, f.lstPF.ItemCount).Select(Function(i) f.lstPF.GetItemText(i)).ToArray)
        Assert.Equal(2, f.tStart.Properties.DataSource.Count)
        f.tStart.ItemIndex = 0
        f.tEnd.ItemIndex = 1
        f.btnSearch.PerformClick()

        Assert.Empty(XtraMessageBox.Shown)
        Assert.Equal(1000D, CDec(f.tOBal.EditValue))
        Assert.Equal(0D, CDec(f.tPPUCG.EditValue))
        Assert.Equal(5000D, CDec(f.tTF.EditValue))
        Assert.Equal(6000D, CDec(f.tEB.EditValue))
        Assert.Equal(50D, CDec(f.tDividend.EditValue))
        Assert.Equal(0D, CDec(f.tInterest.EditValue))
        ' realized: 40 sold for 1792 net, cost 40 x 40.1 = 1604; unrealized: 60 x (50 - 40.1)
        Assert.Equal(188D, Round2(f.tCapGain.EditValue))
        Assert.Equal(594D, Round2(f.tUCG.EditValue))
        Assert.Equal(0D, CDec(f.tOtherIncome.EditValue))
        Assert.Equal(0D, CDec(f.tCBA.EditValue))
        Assert.Equal(0D, CDec(f.tExpense.EditValue))
        Assert.Equal(25D, CDec(f.tFee.EditValue))
        Assert.Equal(15D, CDec(f.tTaxes.EditValue))
        Assert.Equal(18D, CDec(f.tTradComm.EditValue))
        Assert.Equal(0D, CDec(f.tTradOF.EditValue))
        Assert.Equal(832D, Round2(f.tTotIncome.EditValue))
        Assert.Equal(25D, CDec(f.tExpenseST.EditValue))
        Assert.Equal(40D, CDec(f.tTotExp.EditValue))
        Assert.Equal(807D, Round2(f.tProf1.EditValue))
        Assert.Equal(792D, Round2(f.tProf2.EditValue))
        Assert.Equal(13.45D, CDec(f.tProf1P.EditValue))
        Assert.Equal(13.2D, CDec(f.tProf2P.EditValue))
        ' the ending balance is the second snapshot's value
        Assert.Equal(6792D, Round2(f.tEndBalance.EditValue))
        Assert.Equal(6792D, CDec(Scalar("SELECT BaseValue FROM tblH WHERE HDate='2024-01-31 23:59:59'")))
        Assert.True(f.xtc.Visible)
        Forms.fMain.Close()
    End Sub

    ''' <summary>
    ''' Each summary field's "Click for Details" button and double-click open its tab, whose grid
    ''' holds the period's rows; negative amounts are drawn red.
    ''' </summary>
    <Fact>
    Public Sub DetailTabsOpenFromTheirFields()
        Dim f As fRep = OpenStatements(Sub()
                                           MainScenario()
                                           ' a withdrawal in the period: a negative transfer
                                           Trans(1, "2024-01-28", 4, 0, 0, 0, 0, -300)
                                           ' two buys on one day: the later one holds the period-end balance
                                           Trans(1, "2024-01-29", 1, 1, 10, 50, 0, -500)
                                           Trans(1, "2024-01-29", 1, 1, 5, 50, 0, -250)
                                           Sw.ExecSql("UPDATE tblTransaction SET OrderNo=TID")
                                           Forms.fTransaction.CalculateBalances(1, 1)
                                       End Sub)
        f.tStart.ItemIndex = 0
        f.tEnd.ItemIndex = 1
        f.btnSearch.PerformClick()
        Dim xPages As New Dictionary(Of SpinEdit, DevExpress.XtraTab.XtraTabPage) From {
            {f.tTF, f.tp2}, {f.tDividend, f.tp3}, {f.tInterest, f.tp4}, {f.tAccInt, f.tp5}, {f.tCapGain, f.tp6},
            {f.tUCG, f.tp6}, {f.tOtherIncome, f.tp7}, {f.tExpense, f.tp8}, {f.tFee, f.tp9}, {f.tTaxes, f.tp11},
            {f.tTradComm, f.tp12}, {f.tTradOF, f.tp13}, {f.tCBA, f.tp14}}
        For Each xField In xPages.Keys
            f.xtc.SelectedTabPage = f.tp1
            xField.PerformClick(xField.Properties.Buttons(1))
            Assert.Same(xPages(xField), f.xtc.SelectedTabPage)
            f.xtc.SelectedTabPage = f.tp1
            GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(xField, New Object() {EventArgs.Empty})
            Assert.Same(xPages(xField), f.xtc.SelectedTabPage)
        Next

        ' the rows behind the figures
        Assert.Equal(New String() {"5000", "-300"}, Column(f.gvTF, "TrAmt"))
        Assert.Equal(New String() {"ACME"}, Column(f.gvDiv, "Symbol"))
        Assert.Equal(New String() {"25"}, Column(f.GridView4, "FeeAmt"))
        Assert.Equal(New String() {"15"}, Column(f.GridView6, "TaxAmt"))
        Assert.Equal(New String() {"10", "8"}, Column(f.GridView7, "CommAmt"))
        Assert.Equal(New String() {"R"}, Column(f.gvCGR, "Type"))
        Assert.Equal(New String() {"75"}, Column(f.gvCGU, "ShareBal"))

        ' the withdrawal's amount is drawn red on the transfer tab, the deposit's not
        f.xtc.SelectedTabPage = f.tp2
        Pump()
        Assert.Equal(Color.Red, CellColor(f.grdTF, 1, "TrAmt"))
        Assert.NotEqual(Color.Red, CellColor(f.grdTF, 0, "TrAmt"))
        Assert.NotEqual(Color.Red, CellColor(f.grdTF, 1, "Amt"))
        Forms.fMain.Close()
    End Sub

    ''' <summary>
    ''' Print on the summary shows the rFR report with fRep's figures; on a detail tab, that tab's
    ''' grid (the capital gain tab: both of its grids).
    ''' </summary>
    <Fact>
    Public Sub PrintShowsTheReportOrTheTabsGrid()
        Dim f As fRep = OpenStatements(AddressOf MainScenario)
        f.tStart.ItemIndex = 0
        f.tEnd.ItemIndex = 1
        f.btnSearch.PerformClick()
        For Each xPage In New DevExpress.XtraTab.XtraTabPage() {f.tp1, f.tp3, f.tp6, f.tp12}
            f.xtc.SelectedTabPage = xPage
            Dim xBefore As Integer = Previews.Count
            f.btnPrint.PerformClick()
            Assert.Equal(xBefore + 1, Previews.Count)
            Assert.NotEmpty(CType(Previews.Last, Object).PageImages)
        Next
        ' what the summary's report prints is fRep's figures as shown
        Dim xRep As New rFR
        xRep.CreateDocument()
        Assert.Equal(f.tEndBalance.Text, xRep.tEndBalance.Text)
        Assert.Equal(f.tCapGain.Text, xRep.tCapGain.Text)
        Assert.Equal(f.tProf2P.Text, xRep.tProf2P.Text)
        Assert.NotEqual("0,00", xRep.tEndBalance.Text)
        For Each xP In Previews
            xP.Close()
        Next
        Forms.fMain.Close()
    End Sub

    ''' <summary>
    ''' The checks before a run (no period, same snapshot twice, end before start), and a period
    ''' with no start snapshot: from the first transaction, without opening balance.
    ''' </summary>
    <Fact>
    Public Sub PeriodChecksAndRunWithoutStart()
        Dim f As fRep = OpenStatements(AddressOf MainScenario)
        For i As Integer = 1 To 3
            XtraMessageBox.Answers.Enqueue(DialogResult.OK)
        Next
        f.btnSearch.PerformClick()
        Assert.Equal("Please type parameters!", XtraMessageBox.Shown.Last)
        f.tStart.ItemIndex = 1
        f.tEnd.ItemIndex = 1
        f.btnSearch.PerformClick()
        Assert.Equal("Please select different dates!", XtraMessageBox.Shown.Last)
        f.tEnd.ItemIndex = 0
        f.btnSearch.PerformClick()
        Assert.Equal("End Date must be greater then Start Date!", XtraMessageBox.Shown.Last)
        Assert.False(f.xtc.Visible)
        Assert.Equal(3, XtraMessageBox.Shown.Count)

        f.tStart.EditValue = Nothing
        f.tEnd.ItemIndex = 1
        f.btnSearch.PerformClick()
        Assert.Equal(3, XtraMessageBox.Shown.Count)
        Assert.Equal(0D, CDec(f.tOBal.EditValue))
        ' both deposits: 1000 before the first snapshot and 5000 after
        Assert.Equal(6000D, CDec(f.tTF.EditValue))
        Assert.Equal(6792D, Round2(f.tEndBalance.EditValue))
        Forms.fMain.Close()
    End Sub

    ''' <summary>
    ''' With one of two portfolios unchecked, the opening balance is the checked portfolio's
    ''' positions in the start snapshot, and only its transactions count.
    ''' </summary>
    <Fact>
    Public Sub StatementOfOnePortfolio()
        Dim f As fRep = OpenStatements(Sub()
                                           MainScenario()
                                           ' Side: 2000 cash in both snapshots, deposited on the start snapshot's day; 700 in and out again in the period
                                           Sw.ExecSql("INSERT INTO tblPortFolio (PFID, Portfolio, lnkCurID) VALUES (2, 'Side', 1)")
                                           Trans(2, "2024-01-01", 3, 0, 0, 0, 0, 2000)
                                           Trans(2, "2024-01-12", 3, 0, 0, 0, 0, 700)
                                           Trans(2, "2024-01-13", 4, 0, 0, 0, 0, -700)
                                           For Each xHID In New Long() {1, 2}
                                               Position(xHID, "Side", "CASH", "CASH", 0, 0, 0, 2000)
                                           Next
                                       End Sub)
        Assert.Equal(3, f.lstPF.ItemCount)
        ' the user unticks Side (items: All, Main, Side)
        CType(f.lstPF, CheckedListBox).SetItemChecked(2, False)
        f.tStart.ItemIndex = 0
        f.tEnd.ItemIndex = 1
        f.btnSearch.PerformClick()
        Assert.Equal(1000D, CDec(f.tOBal.EditValue))
        Assert.Equal(5000D, CDec(f.tTF.EditValue))
        Assert.Equal(6792D, Round2(f.tEndBalance.EditValue))

        ' unticking All unticks every portfolio; then Side alone
        CType(f.lstPF, CheckedListBox).SetItemChecked(0, False)
        Assert.False(f.lstPF.GetItemChecked(1))
        CType(f.lstPF, CheckedListBox).SetItemChecked(2, True)
        f.btnSearch.PerformClick()
        Assert.Equal(2000D, CDec(f.tOBal.EditValue))
        Assert.Equal(0D, CDec(f.tTF.EditValue))
        Assert.Equal(2000D, Round2(f.tEndBalance.EditValue))
        Forms.fMain.Close()
    End Sub

#Region "helpers"

    ''' <summary>A fresh data file with the given data, and Statements opened from fMain's menu.</summary>
    Private Function OpenStatements(ByVal data As Action) As fRep
        Dim xMain As fMain = OpenMain()
        data()
        Forms.fTransaction.Dispose()
        xMain.bbiRep.PerformClick()
        Pump()
        Return Forms.fRep
    End Function

    ''' <summary>The data the class summary tells of.</summary>
    Private Shared Sub MainScenario()
        Sw.ExecSql("INSERT INTO tblPortFolio (PFID, Portfolio, lnkCurID) VALUES (1, 'Main', 1)")
        Sw.ExecSql("INSERT INTO tblSecurity (SID, Symbol, Description, Price, lnkTypeID, lnkCurrencyID, PriceFactor) VALUES (1, 'ACME', 'Acme Corp', 50, 1, 1, 1)")
        Trans(1, "2023-12-15", 3, 0, 0, 0, 0, 1000)
        Forms.fTransaction.CalculateBalances(1, 0, False)
        Snapshot("2024-01-01 23:59:59")
        Position(1, "Main", "CASH", "CASH", 0, 0, 0, 1000)
        Trans(1, "2024-01-05", 3, 0, 0, 0, 0, 5000)
        Trans(1, "2024-01-10", 1, 1, 100, 40, 10, -4010)
        Trans(1, "2024-01-15", 16, 1, 0, 0, 0, 50)
        Trans(1, "2024-01-20", 26, 0, 0, 0, 0, -25)
        Trans(1, "2024-01-22", 40, 0, 0, 0, 0, -15)
        Trans(1, "2024-01-25", 2, 1, 40, 45, 8, 1792)
        Forms.fTransaction.CalculateBalances(1, 1)
        Assert.Equal(3792D, CDec(Scalar("SELECT PFBalance FROM tblPortFolio WHERE PFID=1")))
        Assert.Equal(40.1D, CDec(Scalar("SELECT AvgCostB FROM tblTransaction WHERE lnkActionID=2")))
        Snapshot("2024-01-31 23:59:59")
        Position(2, "Main", "CASH", "CASH", 0, 0, 0, 3792)
        Position(2, "Main", "Stock", "ACME", 60, 40.1D, ACME_PRICE, 60 * ACME_PRICE)
    End Sub

    ''' <summary>A transaction as fTransaction stores it (base currency, rate 1).</summary>
    Private Shared Sub Trans(ByVal pfid As Long, ByVal tDate As String, ByVal action As Integer, ByVal sid As Long, ByVal qty As Integer, ByVal price As Decimal, ByVal fee As Decimal, ByVal amount As Decimal)
        Using xCmd As New SQLite.SQLiteCommand("INSERT INTO tblTransaction (lnkPFID, TDate, lnkSID, Quantity, Price, Fee, AccruedInt, TaxWithHeld, OtherFee, Amount, lnkCurID, XRate, AmountBase, lnkActionID, lnkStatusID, OrderNo) " &
                                               "VALUES (@pf, @d, @s, @q, @p, @f, 0, 0, 0, @a, 1, 1, @a, @act, 1, 0)", Sw.cnnO)
            xCmd.Parameters.AddWithValue("@pf", pfid)
            xCmd.Parameters.AddWithValue("@d", tDate & " 00:00:00")
            xCmd.Parameters.AddWithValue("@s", sid)
            xCmd.Parameters.AddWithValue("@q", qty)
            xCmd.Parameters.AddWithValue("@p", price)
            xCmd.Parameters.AddWithValue("@f", fee)
            xCmd.Parameters.AddWithValue("@a", amount)
            xCmd.Parameters.AddWithValue("@act", action)
            xCmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>A snapshot's tblH row as fPosition's Save writes it (totals are summed by Position).</summary>
    Private Shared Sub Snapshot(ByVal hDate As String)
        Using xCmd As New SQLite.SQLiteCommand("INSERT INTO tblH (HDate, BaseValue, Gain, GainP) VALUES (@d, 0, 0, 0)", Sw.cnnO)
            xCmd.Parameters.AddWithValue("@d", hDate)
            xCmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' A position row of snapshot hid in tblH_PositionG (where fPosition keeps the rows of a
    ''' symbol held in one portfolio only), in base currency; the snapshot's totals follow.
    ''' </summary>
    Private Shared Sub Position(ByVal hid As Long, ByVal pf As String, ByVal type As String, ByVal symbol As String, ByVal qty As Decimal, ByVal cost As Decimal, ByVal price As Decimal, ByVal value As Decimal)
        Dim xGain As Decimal = If(type = "CASH", 0D, value - qty * cost)
        Using xCmd As New SQLite.SQLiteCommand("INSERT INTO tblH_PositionG (lnkHID, Portfolio, Type, Symbol, Description, Quantity, Cost, Price, Value, AccInt, Currency, XRate, BaseValue, Gain, GainP, BaseCost, CostT) " &
                                               "VALUES (@h, @pf, @t, @s, @s, @q, @c, @p, @v, 0, 'USD', 1, @v, @g, 0, @bc, @bc);" &
                                               "UPDATE tblH SET BaseValue=(SELECT sum(BaseValue) FROM tblH_PositionG WHERE lnkHID=@h), Gain=(SELECT sum(Gain) FROM tblH_PositionG WHERE lnkHID=@h) WHERE HID=@h", Sw.cnnO)
            xCmd.Parameters.AddWithValue("@h", hid)
            xCmd.Parameters.AddWithValue("@pf", pf)
            xCmd.Parameters.AddWithValue("@t", type)
            xCmd.Parameters.AddWithValue("@s", symbol)
            xCmd.Parameters.AddWithValue("@q", qty)
            xCmd.Parameters.AddWithValue("@c", cost)
            xCmd.Parameters.AddWithValue("@p", price)
            xCmd.Parameters.AddWithValue("@v", value)
            xCmd.Parameters.AddWithValue("@g", xGain)
            xCmd.Parameters.AddWithValue("@bc", qty * cost)
            xCmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Shared Function Round2(ByVal value As Object) As Decimal
        Return Math.Round(CDec(value), 2)
    End Function

    ''' <summary>A column's values, row by row, as the grid's view holds them (invariant text).</summary>
    Private Shared Function Column(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal fieldName As String) As String()
        Return Enumerable.Range(0, view.RowCount).Select(Function(i) Convert.ToString(view.GetRowCellValue(i, fieldName), Globalization.CultureInfo.InvariantCulture)).ToArray
    End Function

    ''' <summary>The stand-in's print previews that are open.</summary>
    Private Shared Function Previews() As List(Of Form)
        Return Application.OpenForms.Cast(Of Form).Where(Function(x) x.Name = "PrintPreview" AndAlso Not x.IsDisposed).ToList
    End Function

    ''' <summary>The colour the grid draws a cell's text with (read from the row's formatting).</summary>
    Private Shared Function CellColor(ByVal grid As Control, ByVal row As Integer, ByVal fieldName As String) As Color
        Dim xSurface As DataGridView = grid.Controls.OfType(Of DataGridView).Single
        Dim xColor As Color = Color.Empty
        Dim xRead As DataGridViewCellFormattingEventHandler = Sub(s, e) xColor = e.CellStyle.ForeColor
        AddHandler xSurface.CellFormatting, xRead
        Try
            Dim xCol = xSurface.Columns.Cast(Of DataGridViewColumn).First(Function(c) CType(c.Tag, DevExpress.XtraGrid.Columns.GridColumn).FieldName = fieldName)
            Dim xText As Object = xSurface.Rows(row).Cells(xCol.Index).FormattedValue
        Finally
            RemoveHandler xSurface.CellFormatting, xRead
        End Try
        Return xColor
    End Function
#End Region
End Class
