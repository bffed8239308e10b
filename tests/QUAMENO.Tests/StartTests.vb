Imports DevExpress.XtraEditors

''' <summary>
''' Checks the program's start and its main window, each test on a fresh data file made by
''' NewDataFile or OpenMain. Message boxes are driven through XtraMessageBox's Answers queue and
''' read back from its Shown list, and both are cleared by NewDataFile, so answers must be queued
''' after the file is made. Modal dialogs shown during a start are handled by WithDialogs' timer
''' callback.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' The start with a new data file: registration (demo) and first-setup preferences show, the
    ''' title names the file, and the preferences are saved.
    ''' </summary>
    <Fact>
    Public Sub StartRunsChecksAndFirstSetup()
        Dim xFile As String = NewDataFile()
        Dim xShown As New List(Of String)
        ' Queued before the start so a message box shown while fMain opens has an answer ready.
        XtraMessageBox.Answers.Enqueue(DialogResult.OK)
        WithDialogs(Sub(f)
                        xShown.Add(f.Name)
                        ' fPreferences is confirmed with OK so its preferences are saved; any
                        ' other dialog, such as registration, is just closed.
                        If TypeOf f Is fPreferences Then CType(f, fPreferences).btnOK.PerformClick() Else f.Close()
                    End Sub,
                    Sub() Forms.fMain.Show())
        Dim xMain As fMain = Forms.fMain
        Assert.Equal(New String() {"fRegistration", "fPreferences"}, xShown.ToArray)
        Assert.True(Business.QUAMENO_isDemo)
        Assert.True(xMain.Enabled)
        Assert.Equal("Visual Money Manager (Lite) - Test", xMain.Text)
        ' True here shows that fPreferences' OK wrote its first setup.
        Assert.Equal(True, CBool(Scalar("SELECT FirstSetup FROM sysPref WHERE PrefID=1")))
        xMain.Close()
    End Sub

    <Fact>
    Public Sub EveryMenuOpensItsFormWithoutAnError()
        Dim xMain As fMain = OpenMain()
        ' Each menu item maps to the Name its MDI child form must have.
        Dim xItems As New Dictionary(Of DevExpress.XtraBars.BarItem, String) From {
            {xMain.bbiPortFolio, "fPortFolio"}, {xMain.bbiTransaction, "fTransaction"}, {xMain.bbiPosition, "fPosition"},
            {xMain.bbiRep, "fRep"}, {xMain.bbiSecurityList, "fSecurityList"}, {xMain.bbiXRate, "fXRate"},
            {xMain.bbiSecurityChanges, "fSecurityChanges"}, {xMain.bbiAlerts, "fAlerts"}, {xMain.bbiSecurityTypes, "fSecurityTypes"},
            {xMain.bbiSector, "fSector"}, {xMain.bbiRegion, "fRegion"}, {xMain.bbiSize, "fSize"}, {xMain.bbiStyle, "fStyle"},
            {xMain.mnuImportS, "fImportSecurities"}, {xMain.mnuImportT, "fImportTransactions"}}
        For Each xItem In xItems
            xItem.Key.PerformClick()
            ' Pump runs DoEvents five times so the opened child is active before it is checked.
            Pump()
            Assert.Equal(xItem.Value, xMain.ActiveMdiChild.Name)
        Next
        ' Empty only if no form showed a message box while opening.
        Assert.Empty(XtraMessageBox.Shown)
        xMain.Close()
    End Sub

    <Fact>
    Public Sub TestConnectionRefusesAFileThatIsNoDataFile()
        NewDataFile()
        Dim xOther As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(xOther, "not a data file")
        XtraMessageBox.Answers.Enqueue(DialogResult.OK)
        ' The OK queued above answers the refusal message, whose text is the last in Shown.
        Assert.False(Forms.fMain.TestConnection("data source=" & xOther))
        Assert.Contains("not a Visual Money Manager data file", XtraMessageBox.Shown.Last)
    End Sub
End Class
