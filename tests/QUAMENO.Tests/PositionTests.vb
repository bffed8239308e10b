Imports System.Reflection
Imports System.Drawing
Imports DevExpress.XtraEditors

''' <summary>
''' fPosition as fMain opens it (Portfolio > Asset Allocation, Portfolio > Snapshots).
''' The data: portfolios US (USD, cash 1000) and EU (EUR, cash 500), EUR at 1.2 USD; AAA (Stock,
''' USD, price 13) held in both (100 at 10 in US, 50 at 16 in EU), CCC (Bond, USD, price 98,
''' price factor 0.01) 5000 at 0.95 in US, BBB (Stock, EUR, price 20) 10 at 18 EUR (216 USD) in
''' EU, and a pending buy of 7 BBB in US. In USD: cash 1000 + 500*1.2 = 1600; AAA 1950 for cost
''' 1800; CCC 98*5000*0.01 = 4900 for 4750; BBB 200*1.2 = 240 for 216; total 8690.
''' </summary>
Public Class PositionTests

    Private Shared Sub Seed()
        Sw.ExecSql("UPDATE tblXRate SET XRUSD=1.2 WHERE XR='EUR'")
        Sw.ExecSql("INSERT INTO tblPortFolio (PFID,Portfolio,lnkCurID,PFBalance) VALUES (1,'US',1,1000),(2,'EU',2,500)")
        Sw.ExecSql("INSERT INTO tblSecurity (SID,Symbol,Description,Price,PriceFactor,lnkTypeID,lnkCurrencyID,lnkSourceID) VALUES " &
                   "(1,'AAA','Alpha',13,1,1,1,2),(2,'BBB','Beta',20,1,1,2,2),(3,'CCC','Gamma bond',98,0.01,2,1,4)")
        ' The running balances (ShareBal, AvgCost, AmtBalB) as fTransaction leaves them; the latest
        ' transaction of each holding carries the position.
        Sw.ExecSql("INSERT INTO tblTransaction (lnkPFID,TDate,lnkSID,Quantity,lnkActionID,lnkStatusID,ShareBal,AvgCost,AmtBalB,OrderNo) VALUES " &
                   "(1,'2012-01-02 00:00:00',1,60,1,1,60,9,540,1)," &
                   "(1,'2012-01-05 00:00:00',1,40,1,1,100,10,1000,1)," &
                   "(1,'2012-01-05 00:00:00',3,5000,1,1,5000,0.95,4750,2)," &
                   "(2,'2012-01-03 00:00:00',1,50,1,1,50,16,800,1)," &
                   "(2,'2012-01-04 00:00:00',2,10,1,1,10,18,216,1)," &
                   "(1,'2012-01-06 00:00:00',2,7,1,2,7,19,159.6,1)")
    End Sub

    ''' <summary>A fresh data file with the data above (plus extra SQL), and Asset Allocation opened from fMain's menu.</summary>
    Private Shared Function OpenPosition(Optional ByVal extraSql As String = "") As fPosition
        Dim xMain As fMain = OpenMain()
        Seed()
        If extraSql <> "" Then Sw.ExecSql(extraSql)
        xMain.bbiPosition.PerformClick()
        Pump()
        Return Forms.fPosition
    End Function

    Private Shared Function G(ByVal field As String, ByVal symbol As String) As Double
        Return CDbl(Scalar("SELECT " & field & " FROM tblPositionG WHERE Symbol='" & symbol & "'"))
    End Function

    Private Shared Function TAA(ByVal field As String, ByVal type As String) As Double
        Return CDbl(Scalar("SELECT " & field & " FROM tblTAA WHERE Type='" & type & "'"))
    End Function

    ''' <summary>A click on a portfolio in the list, as the user's mouse makes it.</summary>
    Private Shared Sub ClickPortfolio(ByVal xF As fPosition, ByVal name As String, ByVal check As Boolean)
        Dim i As Integer = Enumerable.Range(0, xF.lstPF.ItemCount).First(Function(x) xF.lstPF.GetItemText(x) = name)
        CType(xF.lstPF, CheckedListBox).SetItemChecked(i, check)
        Pump()
    End Sub

    Private Shared Sub DoubleClick(ByVal c As Control)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, New Object() {EventArgs.Empty})
        Pump()
    End Sub

    Private Shared Sub Answer(ByVal ParamArray answers As DialogResult())
        For Each a In answers
            XtraMessageBox.Answers.Enqueue(a)
        Next
    End Sub

    ''' <summary>
    ''' Asset Allocation in USD, executed transactions only: positions held in both portfolios are
    ''' summed into 'ALL' rows (weighted cost), others keep their portfolio; values take the price
    ''' factor and the X-rate; gains and shares of the total; the allocation by type and the
    ''' multi-currency split.
    ''' </summary>
    <Fact>
    Public Sub AssetAllocationValuesThePositionsInTheReportCurrency()
        Dim xF As fPosition = OpenPosition()
        Assert.Equal("USD", xF.pCur.Text)
        Assert.Equal(4L, CLng(Scalar("SELECT count(*) FROM tblPositionG")))
        Assert.Equal("ALL", Scalar("SELECT Portfolio FROM tblPositionG WHERE Symbol='AAA'"))
        Assert.Equal(150.0, G("Quantity", "AAA"))
        Assert.Equal(12.0, G("Cost", "AAA"))
        Assert.Equal(1950.0, G("BaseValue", "AAA"))
        Assert.Equal(150.0, G("Gain", "AAA"))
        Assert.Equal(8.33, Math.Round(G("GainP", "AAA"), 2))
        Assert.Equal(4900.0, G("Value", "CCC"))
        Assert.Equal(3.16, Math.Round(G("GainP", "CCC"), 2))
        Assert.Equal(1.2, G("XRate", "BBB"))
        Assert.Equal(240.0, G("BaseValue", "BBB"))
        Assert.Equal(24.0, G("Gain", "BBB"))
        Assert.Equal(10.0, G("Quantity", "BBB")) ' the pending 7 in US left out
        Assert.Equal(1600.0, G("BaseValue", "CASH"))
        Assert.Equal(0.0, G("Gain", "CASH"))
        Assert.Equal({18.41, 22.44, 56.39, 2.76}, {G("CurrentP", "CASH"), G("CurrentP", "AAA"), G("CurrentP", "CCC"), G("CurrentP", "BBB")})
        ' the per-portfolio rows behind the 'ALL' rows
        Assert.Equal(4L, CLng(Scalar("SELECT count(*) FROM tblPosition")))
        Assert.Equal(600.0, CDbl(Scalar("SELECT BaseValue FROM tblPosition WHERE Portfolio='EU' AND Symbol='CASH'")))
        ' allocation by type, cash last
        Assert.Equal({4900.0, 2190.0, 1600.0}, {TAA("Current", "Bond"), TAA("Current", "Stock"), TAA("Current", "CASH")})
        Assert.Equal(25.2, TAA("CurrentP", "Stock"))
        ' the grids and the multi-currency tab show them
        Assert.Equal(4, xF.gvPX.DataRowCount)
        Assert.Equal(3, xF.gvTAA.DataRowCount)
        Dim xMCA = xF.DsMCA.vMCA.Rows.Cast(Of DataRow).ToDictionary(Function(r) CStr(r(0)), Function(r) CDbl(r(1)))
        Assert.Equal(840.0, xMCA("EUR"))
        Assert.Equal(7850.0, xMCA("USD"))
        Assert.Equal(8690.0, CDbl(xF.colBaseValue.SummaryItem.SummaryValue))
        Assert.Equal(7090.0, CDbl(xF.SpinEdit1.EditValue))
        Assert.Empty(XtraMessageBox.Shown)
        Forms.fMain.Close()
    End Sub

    ''' <summary>
    ''' The rules behind the numbers: another report currency (USD divided by its rate, a third
    ''' currency through USD, a rate stored inverted), a price factor of 0 taken as 1, the gain
    ''' percentage carrying the gain's sign on a negative cost, pending transactions with "All",
    ''' fewer portfolios, and none.
    ''' </summary>
    <Fact>
    Public Sub PositionRulesForRatesFactorsGainsAndChoices()
        Dim xF As fPosition = OpenPosition(
            "UPDATE tblXRate SET XRUSD=0.5,LastUpdateSrc='MetaStock',MS_Inverse=1 WHERE XR='GBP';" &
            "INSERT INTO tblPortFolio (PFID,Portfolio,lnkCurID,PFBalance) VALUES (3,'UK',3,100);" &
            "UPDATE tblSecurity SET PriceFactor=0 WHERE Symbol='AAA';" &
            "UPDATE tblTransaction SET AmtBalB=-500 WHERE lnkSID=3")
        Assert.Equal(1950.0, G("Value", "AAA"))
        ' cost -500, value 4900: gain 5400, 5400/-500 = -1080 % shown as +1080 %
        Assert.Equal(5400.0, G("Gain", "CCC"))
        Assert.Equal(1080.0, Math.Round(G("GainP", "CCC"), 6))

        xF.pCur.EditValue = "EUR"
        Pump()
        Assert.Equal(0.8333, CDbl(Scalar("SELECT XRate FROM tblPosition WHERE Portfolio='US' AND Symbol='AAA'")))
        Assert.Equal(1.0, G("XRate", "BBB"))
        Assert.Equal(200.0, G("BaseValue", "BBB"))
        Assert.Equal(1624.94, Math.Round(G("BaseValue", "AAA"), 2))
        ' GBP: 0.5 stored inverted by MetaStock is 2 USD, 2/1.2 = 1.6667 EUR
        Assert.Equal(1.6667, CDbl(Scalar("SELECT XRate FROM tblPosition WHERE Portfolio='UK'")))
        Assert.Equal(1333.3 + 166.67, Math.Round(G("BaseValue", "CASH"), 2))

        xF.pTransaction.EditValue = "All"
        Pump()
        Assert.Equal(17.0, G("Quantity", "BBB"))

        ClickPortfolio(xF, "EU", False)
        Assert.Equal(0L, CLng(Scalar("SELECT count(*) FROM tblPosition WHERE Portfolio='EU'")))
        Assert.Equal(7.0, G("Quantity", "BBB"))
        Assert.False(xF.btnSave.Enabled)

        ClickPortfolio(xF, "All", False) ' none left
        Assert.Equal(0L, CLng(Scalar("SELECT count(*) FROM tblPositionG")))
        Assert.Equal(0, xF.gvPX.DataRowCount)
        Assert.Empty(XtraMessageBox.Shown)
        Forms.fMain.Close()
    End Sub

    ''' <summary>
    ''' The targets grid: a target added through the navigator is saved and aims the allocation;
    ''' a second target for the same type is refused; an edit is saved; targets over 100 % take
    ''' the excess off the cash target; Del asks first (No keeps), the navigator's Remove deletes.
    ''' </summary>
    <Fact>
    Public Sub TargetsGridAddsEditsAndDeletesTargets()
        Dim xF As fPosition = OpenPosition()
        xF.xtc.SelectedTabPage = xF.tpTAA
        Pump()
        Dim xNav = xF.grdTAT.EmbeddedNavigator
        Dim xGV = xF.gvTAT
        xNav.PerformClick(xNav.Buttons.Append)
        xGV.SetRowCellValue(xGV.FocusedRowHandle, "lnkSTID", 1)
        xGV.SetRowCellValue(xGV.FocusedRowHandle, "Target", 30)
        xNav.PerformClick(xNav.Buttons.EndEdit)
        Pump()
        Assert.Equal(30.0, CDbl(Scalar("SELECT Target FROM tblTargets WHERE lnkSTID=1 AND lnkSectorID IS NULL AND lnkSizeID IS NULL")))
        ' 30 % of 8690 = 2607 against 2190 held; cash takes the rest: 6083, 70 %
        Assert.Equal({30.0, 2607.0, 4.8}, {TAA("TargetedP", "Stock"), TAA("Targeted", "Stock"), TAA("Rebalancing", "Stock")})
        Assert.Equal({6083.0, 70.0}, {TAA("Targeted", "CASH"), Math.Round(TAA("TargetedP", "CASH"), 2)})

        xNav.PerformClick(xNav.Buttons.Append)
        xGV.SetRowCellValue(xGV.FocusedRowHandle, "lnkSTID", 1)
        xGV.SetRowCellValue(xGV.FocusedRowHandle, "Target", 10)
        xNav.PerformClick(xNav.Buttons.EndEdit)
        Assert.Equal("Target already defined!", xGV.GetColumnError(xF.colTarget))
        xNav.PerformClick(xNav.Buttons.CancelEdit)
        Pump()
        Assert.Equal(1L, CLng(Scalar("SELECT count(*) FROM tblTargets")))

        xGV.FocusedRowHandle = xGV.LocateByValue(0, xF.collnkSTID, 1)
        xGV.SetRowCellValue(xGV.FocusedRowHandle, "Target", 60)
        xNav.PerformClick(xNav.Buttons.EndEdit)
        Pump()
        xNav.PerformClick(xNav.Buttons.Append)
        xGV.SetRowCellValue(xGV.FocusedRowHandle, "lnkSTID", 2)
        xGV.SetRowCellValue(xGV.FocusedRowHandle, "Target", 50)
        xNav.PerformClick(xNav.Buttons.EndEdit)
        Pump()
        xNav.PerformClick(xNav.Buttons.Append)
        xGV.SetRowCellValue(xGV.FocusedRowHandle, "lnkSTID", 9)
        xGV.SetRowCellValue(xGV.FocusedRowHandle, "Target", 10)
        xNav.PerformClick(xNav.Buttons.EndEdit)
        Pump()
        Assert.Equal({60.0, 50.0}, {CDbl(Scalar("SELECT Target FROM tblTargets WHERE lnkSTID=1")), CDbl(Scalar("SELECT Target FROM tblTargets WHERE lnkSTID=2"))})
        ' 120 %: 5214 + 4345 + 869 (cash) = 10428, 1738 over 8690; cash is 869 - 1738 = -869, -10 %
        Assert.Equal({-869.0, -10.0}, {TAA("Targeted", "CASH"), Math.Round(TAA("TargetedP", "CASH"), 2)})
        Assert.Equal({-869.0, 10.0}, {CDbl(xF.SpinEdit6.EditValue), CDbl(xF.SpinEdit8.EditValue)})

        xGV.FocusedRowHandle = xGV.LocateByValue(0, xF.collnkSTID, 2)
        Dim xSurface As Control = xF.grdTAT.Controls.OfType(Of DataGridView)().First()
        Answer(DialogResult.No)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(xSurface, New Object() {New KeyEventArgs(Keys.Delete)})
        Assert.Equal(3L, CLng(Scalar("SELECT count(*) FROM tblTargets")))
        Answer(DialogResult.Yes)
        xNav.PerformClick(xNav.Buttons.Remove)
        Pump()
        Assert.Equal(0L, CLng(Scalar("SELECT count(*) FROM tblTargets WHERE lnkSTID=2")))
        Assert.Equal(0.0, TAA("TargetedP", "Bond"))
        Assert.Equal(2, xGV.DataRowCount)
        Assert.Equal({"Confirm Delete?", "Confirm Delete?"}, XtraMessageBox.Shown.ToArray)
        Forms.fMain.Close()
    End Sub

    ''' <summary>"Copy currents to targets" replaces the targets with the current shares (cash left out); "delete all targets" empties them; No leaves them.</summary>
    <Fact>
    Public Sub CopyCurrentsToTargetsAndDeleteAllTargets()
        Dim xF As fPosition = OpenPosition("INSERT INTO tblTargets (lnkSTID,Target) VALUES (10,5)")
        xF.xtc.SelectedTabPage = xF.tpTAA
        Pump()
        Answer(DialogResult.No)
        xF.btnCopyC2T.PerformClick()
        Assert.Equal(10L, CLng(Scalar("SELECT lnkSTID FROM tblTargets")))
        Answer(DialogResult.Yes)
        xF.btnCopyC2T.PerformClick()
        Pump()
        ' the commodity target had no holding: its current 0 % is copied too
        Assert.Equal(0.0, CDbl(Scalar("SELECT Target FROM tblTargets WHERE lnkSTID=10")))
        Assert.Equal(56.39, CDbl(Scalar("SELECT Target FROM tblTargets WHERE lnkSTID=2")))
        Assert.Equal(25.2, CDbl(Scalar("SELECT Target FROM tblTargets WHERE lnkSTID=1")))
        Assert.Equal(0.0, TAA("Rebalancing", "Stock"))
        Assert.Equal(3, xF.gvTAT.DataRowCount)

        Answer(DialogResult.No)
        xF.btnMoveT.PerformClick()
        Assert.Equal(3L, CLng(Scalar("SELECT count(*) FROM tblTargets")))
        Answer(DialogResult.Yes)
        xF.btnMoveT.PerformClick()
        Pump()
        Assert.Equal(0L, CLng(Scalar("SELECT count(*) FROM tblTargets")))
        Assert.Equal(0, xF.gvTAT.DataRowCount)
        Assert.Equal(0.0, TAA("TargetedP", "Stock"))
        Forms.fMain.Close()
    End Sub

    ''' <summary>
    ''' Save keeps the current positions under a new tblH row, which the statements take as a
    ''' period end (HChange 0); No saves nothing; a second save at the same stamp (MetaStock's end
    ''' of day) asks to overwrite and replaces it.
    ''' </summary>
    <Fact>
    Public Sub SaveSnapshotStoresTheCurrentPositions()
        Dim xF As fPosition = OpenPosition()
        Answer(DialogResult.No)
        xF.btnSave.PerformClick()
        Assert.Equal(0L, CLng(Scalar("SELECT count(*) FROM tblH")))
        Answer(DialogResult.Yes, DialogResult.OK)
        xF.btnSave.PerformClick()
        Assert.Equal("Position saved successfully!", XtraMessageBox.Shown.Last)
        Assert.Equal(1L, CLng(Scalar("SELECT count(*) FROM tblH WHERE HChange=0")))
        Assert.Equal(8690.0, CDbl(Scalar("SELECT BaseValue FROM tblH")))
        Assert.Equal(324.0, CDbl(Scalar("SELECT Gain FROM tblH")))
        Assert.Equal(4.79, Math.Round(CDbl(Scalar("SELECT GainP FROM tblH")), 2))
        Dim xHID As Long = CLng(Scalar("SELECT HID FROM tblH"))
        Assert.Equal(4L, CLng(Scalar("SELECT count(*) FROM tblH_PositionG WHERE lnkHID=" & xHID)))
        Assert.Equal(4L, CLng(Scalar("SELECT count(*) FROM tblH_Position WHERE lnkHID=" & xHID)))
        Assert.Equal(1950.0, CDbl(Scalar("SELECT BaseValue FROM tblH_PositionG WHERE Symbol='AAA'")))
        Assert.Equal(650.0, CDbl(Scalar("SELECT BaseValue FROM tblH_Position WHERE Portfolio='EU' AND Symbol='AAA'")))

        xF.pSource.EditValue = "MetaStock"
        Pump()
        Answer(DialogResult.Yes, DialogResult.OK)
        xF.btnSave.PerformClick()
        Answer(DialogResult.Yes, DialogResult.Yes, DialogResult.OK)
        xF.btnSave.PerformClick()
        Assert.Contains("Overwrite Existing?", XtraMessageBox.Shown)
        Assert.Equal(2L, CLng(Scalar("SELECT count(*) FROM tblH")))
        Assert.Equal(Today.AddSeconds(86399), CDate(Scalar("SELECT max(HDate) FROM tblH")))
        Assert.Equal(8L, CLng(Scalar("SELECT count(*) FROM tblH_PositionG")))
        Forms.fMain.Close()
    End Sub

    ''' <summary>
    ''' Portfolio > Snapshots lists the saved snapshots newest first; choosing one opens a
    ''' read-only Asset Allocation of what was saved, with the targets' allocation.
    ''' </summary>
    <Fact>
    Public Sub SnapshotMenuOpensASavedSnapshot()
        Dim xF As fPosition = OpenPosition("INSERT INTO tblTargets (lnkSTID,Target) VALUES (1,30)")
        Answer(DialogResult.Yes, DialogResult.OK)
        xF.btnSave.PerformClick()
        Sw.ExecSql("UPDATE tblSecurity SET Price=14 WHERE Symbol='AAA'")
        xF.pTransaction.EditValue = "All"
        xF.pSource.EditValue = "MetaStock"
        Pump()
        Answer(DialogResult.Yes, DialogResult.OK)
        xF.btnSave.PerformClick()
        Dim xNewer As Double = CDbl(Scalar("SELECT BaseValue FROM tblH WHERE HDate=(SELECT max(HDate) FROM tblH)"))
        Assert.NotEqual(8690.0, xNewer)

        Dim xMain As fMain = Forms.fMain
        Dim xMenu As ToolStripMenuItem = xMain.MainMenuStrip.Items.OfType(Of ToolStripMenuItem)().
            SelectMany(Function(m) m.DropDownItems.OfType(Of ToolStripMenuItem)()).First(Function(m) m.Text = "Snapshots")
        Dim xPortfolio = CType(xMenu.OwnerItem, ToolStripMenuItem)
        xPortfolio.ShowDropDown()
        xMenu.PerformClick()
        Pump()
        xPortfolio.HideDropDown()
        Dim xItems = xMain.mnuHistory.ItemLinks.Cast(Of Object).Select(Function(l) CType(l.Item, DevExpress.XtraBars.BarItem)).ToList()
        Assert.Equal(2, xItems.Count)
        Assert.EndsWith(xNewer.ToString("n2"), xItems(0).Caption)
        Assert.EndsWith("8,690.00", xItems(1).Caption)
        xItems(1).PerformClick()
        Pump()
        Dim xH As fPosition = xMain.MdiChildren.OfType(Of fPosition)().Single(Function(f) f IsNot xF)
        Assert.False(xH.lstPF.Visible)
        Assert.False(xH.btnSave.Visible)
        Assert.Equal(4, xH.gvPX.DataRowCount)
        Assert.Equal(8690.0, CDbl(Scalar("SELECT sum(BaseValue) FROM tblPositionG")))
        Assert.Equal(1950.0, G("BaseValue", "AAA"))
        Assert.Equal({30.0, 4.8}, {TAA("TargetedP", "Stock"), TAA("Rebalancing", "Stock")})
        Assert.DoesNotContain(XtraMessageBox.Shown, Function(m) m.StartsWith("Error"))
        Forms.fMain.Close()
    End Sub

    ''' <summary>
    ''' Double-clicking the small charts opens them full size: allocation by type in the types'
    ''' colours, targets against currents, and the split by currency, each drawn from its view.
    ''' </summary>
    <Fact>
    Public Sub DoubleClickedChartsOpenFullSize()
        Dim xF As fPosition = OpenPosition("INSERT INTO tblTargets (lnkSTID,Target) VALUES (1,30)")
        Dim xMain As fMain = Forms.fMain
        Dim xDrawn = Function(f As Form) As List(Of String)
                         Dim xChart = f.Controls.OfType(Of DevExpress.XtraCharts.ChartControl)().Single()
                         Dim xPoints As New List(Of String)
                         AddHandler xChart.CustomDrawSeriesPoint, Sub(s, e) xPoints.Add(e.SeriesPoint.Argument & "=" & e.SeriesPoint.Values(0) & " " & ColorTranslator.ToHtml(e.SeriesDrawOptions.Color))
                         Using xBmp As New Bitmap(xChart.Width, xChart.Height)
                             xChart.DrawToBitmap(xBmp, New Rectangle(Point.Empty, xChart.Size))
                         End Using
                         Return xPoints
                     End Function

        DoubleClick(xF.ChartControl1)
        Dim xG1 As fGraph1 = xMain.MdiChildren.OfType(Of fGraph1)().Single()
        Assert.Equal({"Bond=56.39 #9BBB59", "CASH=18.41 #C3D69B", "Stock=25.2 #4F81BD"}, xDrawn(xG1).OrderBy(Function(s) s).ToArray)

        DoubleClick(xF.ChartControl2)
        Dim xG2 As fGraph2 = xMain.MdiChildren.OfType(Of fGraph2)().Single()
        Dim xBars = xDrawn(xG2)
        Assert.Equal(6, xBars.Count)
        Assert.Contains(xBars, Function(s) s.StartsWith("Stock=25.2 "))
        Assert.Contains(xBars, Function(s) s.StartsWith("Stock=30 "))

        DoubleClick(xF.ChartControl3)
        Dim xG3 As fGraph3 = xMain.MdiChildren.OfType(Of fGraph3)().Single()
        Assert.Equal({"EUR=9.67", "USD=90.33"}, xDrawn(xG3).Select(Function(s) s.Split(" "c)(0)).OrderBy(Function(s) s).ToArray)
        xMain.Close()
    End Sub

    ''' <summary>Print previews the grid of the tab shown: positions, or targets against currents; the currency tab prints nothing.</summary>
    <Fact>
    Public Sub PrintPreviewsTheGridShown()
        Dim xF As fPosition = OpenPosition()
        Dim xPreviews = Function() Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Name = "PrintPreview" AndAlso Not f.IsDisposed).ToList()
        xF.btnPrint.PerformClick()
        Pump()
        Dim xP1 = xPreviews().Single()
        Assert.True(xP1.Visible)
        xP1.Close()

        xF.xtc.SelectedTabPage = xF.tpTAA
        Pump()
        xF.btnPrint.PerformClick()
        Pump()
        xPreviews().Single().Close()

        xF.xtc.SelectedTabPage = xF.tpMCA
        Pump()
        xF.btnPrint.PerformClick()
        Pump()
        Assert.Empty(xPreviews())
        Forms.fMain.Close()
    End Sub
End Class
