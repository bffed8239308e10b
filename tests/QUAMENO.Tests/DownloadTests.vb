Imports System.IO
Imports System.Reflection
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

''' <summary>
''' Price and rate downloads through fMain's Update All / Update Selected items and the lists'
''' auto-update, against the quote service stand-in (stubs/QuoteServer on port 80, which the
''' hosts file points download.finance.yahoo.com and www.google.com at) and MetaStock folders in
''' the MSFL stand-in's form.
''' </summary>
Public Class DownloadTests

    Private Const Quotes As String =
        "s,n,l1,d1,t1,c1,o,h,g,v,p" & vbLf &
        "AAPL,""Apple, Inc."",185.5,2024-01-02,4:00pm,+1.5,184,186,183.5,1000000,184" & vbLf &
        "MSFT,Microsoft,400,1/2/2024,10:05am,-2,401,402,399,500,402" & vbLf &
        "FIXD,Fixed,99,,,,,,,," & vbLf &
        "EURUSD=X,EUR to USD,1.1,2024-01-02,4:00pm,,1.09,1.11,1.08,," & vbLf &
        "JPY=X,USD to JPY,150,2024-01-02,4:00pm,,149,151,148,," & vbLf &
        "GBPp,GBP in pence,125,2024-01-02,4:00pm,,,,,," & vbLf &
        "CHFUSD=X,CHF to USD,1.15,2024-01-02,4:00pm,,,,,," & vbLf

    Private xPrices As String

    ''' <summary>
    ''' Update All > Yahoo Finance on the security list and on the X-rate list: quotes and their
    ''' fields are written; an unknown symbol is marked 3, fixed prices and manual rates stay;
    ''' the inverse flag and the price factor apply to rates; the list shows the new rates.
    ''' </summary>
    <Fact>
    Public Sub YahooUpdateAllWritesQuotesAndRates()
        Dim xMain As fMain = OpenMain()
        Dim xServer As Process = StartQuotes(Quotes)
        Try
            Securities()
            xMain.bbiSecurityList.PerformClick()
            Pump()
            xMain.bbiUAYahoo.PerformClick()
            Pump()
            Dim xRow As DataRow = Sw.ExecSqlDT("SELECT * FROM tblSecurity WHERE Symbol='AAPL'").Rows(0)
            Assert.Equal({185.5, 100.0, 1, "20240102 4:00pm", "Yahoo Finance", "Apple, Inc.", "+1.5", "+0.82%", "184", "186", "183.5", "1000000", "184"},
                         {CDbl(xRow("Price")), CDbl(xRow("LastPrice")), CInt(xRow("PriceStatus")), xRow("LastUpdate"), xRow("LastUpdateSrc"), xRow("DescriptionY"),
                          xRow("Y_Change"), xRow("Y_ChangeP"), xRow("Y_Open"), xRow("Y_TodaysHigh"), xRow("Y_TodaysLow"), xRow("Y_Volume"), xRow("Y_PrevClose")})
            Assert.Equal("400 2 20240102 10:05am", Scalar("SELECT Price || ' ' || PriceStatus || ' ' || LastUpdate FROM tblSecurity WHERE Symbol='MSFT'"))
            Assert.Equal("10 3", Scalar("SELECT Price || ' ' || PriceStatus FROM tblSecurity WHERE Symbol='NOPE'"))
            Assert.Equal("5 0", Scalar("SELECT Price || ' ' || PriceStatus FROM tblSecurity WHERE Symbol='FIXD'"))
            Assert.Equal("7 0", Scalar("SELECT Price || ' ' || PriceStatus FROM tblSecurity WHERE Symbol='MSEC'"))
            Assert.Equal(185.5, CDbl(Forms.fSecurityList.gv.GetRowCellValue(Forms.fSecurityList.gv.LocateByValue(0, "Symbol", "AAPL"), "Price")), 6)

            Rates()
            xMain.bbiXRate.PerformClick()
            Pump()
            xMain.bbiUAYahoo.PerformClick()
            Pump()
            Assert.Equal("1.1 1.1 Yahoo Finance 20240102 1.09 1.11 1.08 1.1", Scalar("SELECT XRUSD || ' ' || round(PriceS, 4) || ' ' || LastUpdateSrc || ' ' || Y_Date || ' ' || round(Y_Open, 4) || ' ' || round(Y_High, 4) || ' ' || round(Y_Low, 4) || ' ' || round(Y_Close, 4) FROM tblXRate WHERE XR='EUR'"))
            Assert.Equal(1 / 150, CDbl(Scalar("SELECT XRUSD FROM tblXRate WHERE XR='JPY'")))
            Assert.Equal(150.0, CDbl(Scalar("SELECT PriceS FROM tblXRate WHERE XR='JPY'")))
            Assert.Equal(1.25, CDbl(Scalar("SELECT XRUSD FROM tblXRate WHERE XR='GBP'")), 6)
            Assert.Equal("", Scalar("SELECT ifnull(XRUSD, '') || ifnull(LastUpdateSrc, '') FROM tblXRate WHERE XR='CHF'"))
            Assert.Equal(3L, Scalar("SELECT PriceStatus FROM tblXRate WHERE XR='AUD'"))
            Assert.Equal(1.1, CDbl(Forms.fXRate.gv.GetRowCellValue(Forms.fXRate.gv.LocateByValue(0, Forms.fXRate.colXR, "EUR"), Forms.fXRate.colXRUSD)), 6)
            Assert.StartsWith("Last update from Yahoo Finance", xMain.bsiDownload.Caption)
        Finally
            StopQuotes(xServer)
            xMain.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Update All > MetaStock on the X-rate list and the security list: the date asked in
    ''' fMetastockDate picks that day's record (or the last before it), MS_ForVal the price field,
    ''' MS_Inverse turns the rate; a folder that isn't a MetaStock folder marks its rows 3.
    ''' </summary>
    <Fact>
    Public Sub MetastockUpdateAllReadsTheChosenDay()
        Dim xMain As fMain = OpenMain()
        Dim xMs As String = MetastockFolder()
        Dim xNotMs As String = Path.Combine(Path.GetDirectoryName(xMs), "notms")
        Directory.CreateDirectory(xNotMs)
        Try
            Exec("UPDATE tblXRate SET SymbolM='EURMS', MS_Location=@p0, MS_ForVal=2 WHERE XR='EUR'", xMs)
            Exec("UPDATE tblXRate SET SymbolM='JPYMS', MS_Location=@p0, MS_Inverse=1 WHERE XR='JPY'", xMs)
            Exec("UPDATE tblXRate SET SymbolM='GBPMS', MS_Location=@p0 WHERE XR='GBP'", xNotMs)
            Exec("INSERT INTO tblSecurity (Symbol, SymbolM, lnkSourceID, Price, Location) VALUES ('MSEC', 'MSEC', 1, 19, @p0), ('BAD', 'BAD', 1, 3, @p1)", xMs, xNotMs)
            Dim xDate As Action(Of Form) = Sub(d)
                                               Dim xD As fMetastockDate = d
                                               xD.MSImportDate.EditValue = New Date(2024, 1, 2)
                                               xD.SimpleButton1.PerformClick()
                                           End Sub
            xMain.bbiXRate.PerformClick()
            Pump()
            WithDialogs(xDate, Sub() xMain.bbiUAMetastock.PerformClick())
            Assert.Equal("1.1 1.1 MetaStock 20240102 1.09 1.1 1.08 1.095 D", Scalar("SELECT XRUSD || ' ' || round(PriceS, 4) || ' ' || LastUpdateSrc || ' ' || MS_Date || ' ' || round(MS_Open, 4) || ' ' || round(MS_High, 4) || ' ' || round(MS_Low, 4) || ' ' || round(MS_Close, 4) || ' ' || MS_Periodicity FROM tblXRate WHERE XR='EUR'"))
            Assert.Equal("20240101 149", Scalar("SELECT LastUpdate || ' ' || PriceS FROM tblXRate WHERE XR='JPY'"))
            Assert.Equal(1 / 149, CDbl(Scalar("SELECT XRUSD FROM tblXRate WHERE XR='JPY'")), 9)
            Assert.Equal("3", Scalar("SELECT PriceStatus || ifnull(XRUSD, '') FROM tblXRate WHERE XR='GBP'"))
            Assert.Equal(1.1, CDbl(Forms.fXRate.gv.GetRowCellValue(Forms.fXRate.gv.LocateByValue(0, Forms.fXRate.colXR, "EUR"), Forms.fXRate.colXRUSD)), 6)

            xMain.bbiSecurityList.PerformClick()
            Pump()
            WithDialogs(xDate, Sub() xMain.bbiUAMetastock.PerformClick())
            Assert.Equal("20 19 1 20240102 MetaStock Metastock Sec 20.5", Scalar("SELECT Price || ' ' || LastPrice || ' ' || PriceStatus || ' ' || LastUpdate || ' ' || LastUpdateSrc || ' ' || DescriptionM || ' ' || MS_High FROM tblSecurity WHERE Symbol='MSEC'"))
            Assert.Equal("3 3", Scalar("SELECT Price || ' ' || PriceStatus FROM tblSecurity WHERE Symbol='BAD'"))
            Assert.Equal("Last update from MetaStock : " & Forms.fMetastockDate.MSImportDate.Text & " EOD", xMain.bsiDownload.Caption)
        Finally
            xMain.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Update Selected > Yahoo Finance updates only the selected rows (the lists pass them as
    ''' [A][B] and 'A','B'); a selected row whose source isn't Multiple stops the update.
    ''' </summary>
    <Fact>
    Public Sub YahooUpdateSelectedTakesOnlyTheSelectedRows()
        Dim xMain As fMain = OpenMain()
        Dim xServer As Process = StartQuotes(Quotes)
        Try
            Securities()
            xMain.bbiXRate.PerformClick()
            Pump()
            Dim f As fXRate = Forms.fXRate
            f.gv.ClearSelection()
            f.gv.FocusedRowHandle = f.gv.LocateByValue(0, f.colXR, "EUR")
            f.gv.SelectRow(f.gv.FocusedRowHandle)
            xMain.bbiUSYahoo.PerformClick()
            Pump()
            Assert.Equal(1.1, CDbl(Scalar("SELECT XRUSD FROM tblXRate WHERE XR='EUR'")))
            Assert.Equal(1L, Scalar("SELECT count(*) FROM tblXRate WHERE LastUpdateSrc IS NOT NULL OR PriceStatus<>0"))
            f.gv.ClearSelection()
            f.gv.FocusedRowHandle = f.gv.LocateByValue(0, f.colXR, "USD")
            f.gv.SelectRow(f.gv.FocusedRowHandle)
            XtraMessageBox.Answers.Enqueue(DialogResult.OK)
            xMain.bbiUSYahoo.PerformClick()
            Assert.Equal("USD X-Rate update type is different then MULTIPLE", XtraMessageBox.Shown.Last)

            xMain.bbiSecurityList.PerformClick()
            Pump()
            Dim s As fSecurityList = Forms.fSecurityList
            s.gv.ClearSelection()
            s.gv.FocusedRowHandle = s.gv.LocateByValue(0, "Symbol", "MSFT")
            s.gv.SelectRow(s.gv.FocusedRowHandle)
            xMain.bbiUSYahoo.PerformClick()
            Pump()
            Assert.Equal("400 2", Scalar("SELECT Price || ' ' || PriceStatus FROM tblSecurity WHERE Symbol='MSFT'"))
            Assert.Equal(1L, Scalar("SELECT count(*) FROM tblSecurity WHERE LastUpdateSrc IS NOT NULL OR PriceStatus<>0"))
        Finally
            StopQuotes(xServer)
            xMain.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Auto-update on the X-rate list: after the internet check the timer downloads every AU_Time
    ''' minutes (here shortened through xMinuteFactor) while bsiTime counts down; the stop icon
    ''' stops it, and starting it again offline only warns.
    ''' </summary>
    <Fact>
    Public Sub AutoUpdateDownloadsOnTheTimerUntilStopped()
        Dim xMain As fMain = OpenMain()
        Dim xServer As Process = StartQuotes(Quotes)
        Try
            Business.AU_Type = 2
            Business.AU_Time = 1
            Business.xMinuteFactor = 2
            xMain.bbiXRate.PerformClick()
            Pump()
            Dim f As fXRate = Forms.fXRate
            Assert.True(f.pStart.Visible)
            Assert.Equal(BarItemVisibility.Always, xMain.bsiStart.Visibility)
            Assert.StartsWith("Next Update : 0:", xMain.bsiTime.Caption)
            Assert.True(WaitFor(Function() Not IsDBNull(Scalar("SELECT XRUSD FROM tblXRate WHERE XR='EUR'"))))
            Assert.Equal(1.1, CDbl(f.gv.GetRowCellValue(f.gv.LocateByValue(0, f.colXR, "EUR"), f.colXRUSD)), 6)
            File.WriteAllText(xPrices, Quotes.Replace("EURUSD=X,EUR to USD,1.1,", "EURUSD=X,EUR to USD,1.2,"))
            Assert.True(WaitFor(Function() CDbl(Scalar("SELECT XRUSD FROM tblXRate WHERE XR='EUR'")) = 1.2))

            Click(f.pStart)
            Assert.Equal({BarItemVisibility.Never, BarItemVisibility.Always, BarItemVisibility.Never}, {xMain.bsiTime.Visibility, xMain.bsiStop.Visibility, xMain.bsiStart.Visibility})
            File.WriteAllText(xPrices, Quotes)
            Assert.False(WaitFor(Function() CDbl(Scalar("SELECT XRUSD FROM tblXRate WHERE XR='EUR'")) = 1.1, 600))

            StopQuotes(xServer)
            XtraMessageBox.Answers.Enqueue(DialogResult.OK)
            Click(f.pStop)
            Assert.Equal("Please check your internet connection!", XtraMessageBox.Shown.Last)
            Assert.True(f.pStop.Visible)
        Finally
            Business.xMinuteFactor = 1000
            Business.AU_Time = 15
            StopQuotes(xServer)
            xMain.Close()
        End Try
    End Sub

    ''' <summary>Securities of each source: Yahoo (AAPL, NOPE unknown to the service), Multiple (MSFT), fixed (FIXD), MetaStock (MSEC).</summary>
    Private Sub Securities()
        Exec("INSERT INTO tblSecurity (Symbol, SymbolY, lnkSourceID, Price, FixPrice) VALUES " &
             "('AAPL', 'AAPL', 2, 100, 0), ('MSFT', 'MSFT', 3, 500, 0), ('NOPE', 'NOPE', 2, 10, 0), ('FIXD', 'FIXD', 2, 5, 1), ('MSEC', 'MSEC', 1, 7, 0)")
    End Sub

    ''' <summary>JPY quoted per USD (inverse), GBP in pence (price factor 0.01), CHF typed in by hand.</summary>
    Private Sub Rates()
        Exec("UPDATE tblXRate SET SymbolY='JPY=X', Y_Inverse=1 WHERE XR='JPY'")
        Exec("UPDATE tblXRate SET SymbolY='GBPp', Y_PriceFactor=0.01 WHERE XR='GBP'")
        Exec("UPDATE tblXRate SET lnkSourceID=4 WHERE XR='CHF'")
    End Sub

    ''' <summary>A MetaStock folder in the stand-in's form: EURMS, JPYMS and the security MSEC.</summary>
    Private Function MetastockFolder() As String
        Dim xDir As String = Path.Combine(Path.GetTempPath(), "quameno-tests", Guid.NewGuid.ToString("N"), "ms")
        Directory.CreateDirectory(xDir)
        File.WriteAllText(Path.Combine(xDir, "MASTER"), "")
        File.WriteAllText(Path.Combine(xDir, "EURMS.txt"), "EURMS,Euro,D" & vbLf & "20240102,1.09,1.1,1.08,1.095,0" & vbLf & "20240103,1.1,1.12,1.09,1.11,0" & vbLf)
        File.WriteAllText(Path.Combine(xDir, "JPYMS.txt"), "JPYMS,Yen,D" & vbLf & "20240101,148,150,147,149,0" & vbLf & "20240103,150,152,149,151,0" & vbLf)
        File.WriteAllText(Path.Combine(xDir, "MSEC.txt"), "MSEC,Metastock Sec,D" & vbLf & "20240102,19.5,20.5,19,20,1500" & vbLf & "20240103,20,21.5,20,21,1700" & vbLf)
        Return xDir
    End Function

    Private Sub Exec(ByVal sql As String, ByVal ParamArray values() As Object)
        Using xCmd As New SQLite.SQLiteCommand(sql, Sw.cnnO)
            For i As Integer = 0 To values.Length - 1
                xCmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            xCmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Starts the quote service stand-in on port 80 answering from a prices file holding csv
    ''' (xPrices), and waits until it listens.
    ''' </summary>
    Private Function StartQuotes(ByVal csv As String) As Process
        xPrices = Path.Combine(Path.GetTempPath(), "quameno-tests", Guid.NewGuid.ToString("N") & ".csv")
        Directory.CreateDirectory(Path.GetDirectoryName(xPrices))
        File.WriteAllText(xPrices, csv)
        Dim xExe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "QuoteServer.exe")
        Dim xMono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing
        Dim xInfo As New ProcessStartInfo(If(xMono, "mono", xExe), If(xMono, """" & xExe & """ ", "") & """" & xPrices & """ 80") With
            {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True, .CreateNoWindow = True}
        Dim xListening As New Threading.ManualResetEvent(False)
        Dim xProc As New Process With {.StartInfo = xInfo}
        AddHandler xProc.OutputDataReceived, Sub(o, e) If e.Data IsNot Nothing AndAlso e.Data.StartsWith("QuoteServer listening") Then xListening.Set()
        xProc.Start()
        xProc.BeginOutputReadLine()
        xProc.BeginErrorReadLine()
        For i As Integer = 1 To 150
            If xListening.WaitOne(100) OrElse xProc.HasExited Then Exit For
        Next
        Assert.True(Not xProc.HasExited AndAlso xListening.WaitOne(0), "The quote server did not start on port 80.")
        Return xProc
    End Function

    Private Sub StopQuotes(ByVal xProc As Process)
        If xProc Is Nothing OrElse xProc.HasExited Then Exit Sub
        xProc.Kill()
        xProc.WaitForExit(5000)
    End Sub

    ''' <summary>Pumps the window messages until cond holds or ms milliseconds pass.</summary>
    Private Function WaitFor(ByVal cond As Func(Of Boolean), Optional ByVal ms As Integer = 10000) As Boolean
        Dim xEnd As Date = Now.AddMilliseconds(ms)
        Do
            Pump()
            If cond() Then Return True
            Threading.Thread.Sleep(20)
        Loop While Now < xEnd
        Return False
    End Function

    ''' <summary>Clicks a control the way the mouse does (its Click event).</summary>
    Private Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, New Object() {EventArgs.Empty})
        Pump()
    End Sub
End Class
