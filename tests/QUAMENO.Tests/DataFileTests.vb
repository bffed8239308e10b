' Tests for fMain's data-file actions: opening another data file, backing up, saving preferences
' and the date formatting they drive, restoring the window bounds, and the About and Registration
' dialogs. Each test opens the main window and clicks its bar items. Modal dialogs are answered
' through WithDialogs callbacks or through answers queued on XtraMessageBox. Results are then
' checked in the database through Sw and Scalar.
Imports System.IO
Imports DevExpress.XtraEditors

Public Class DataFileTests

    <Fact>
    Public Sub OpenAnotherDataFileReconnectsAndRetitles()
        Dim xMain As fMain = OpenMain()
        Dim xFirst As String = Sw.cnnO.ConnectionString
        ' The insert goes into the new file xOther. The registry is then pointed back at the first
        ' file and SwMain reconnects, so Open has a different file to switch to.
        Dim xOther As String = NewDataFile()
        Sw.ExecSql("INSERT INTO tblPortFolio (PFID, Portfolio, lnkCurID) VALUES (7, 'Other', 1)")
        Sw.cnnO.Close()
        ' The connection string has the form "data source=<path>", so removing the prefix leaves
        ' the file path.
        Business.ChangeRegistryDB(xFirst.Replace("data source=", ""))
        Sw.SwMain()
        ' An open portfolio child lets the Empty check show that opening a file closes the MDI
        ' children.
        xMain.bbiPortFolio.PerformClick()
        Pump()
        WithDialogs(Sub(f) AnswerFileDialog(f, xOther), Sub() xMain.bbiOpen.PerformClick())
        Assert.Empty(xMain.MdiChildren)
        Assert.Equal("data source=" & xOther, Sw.cnnO.ConnectionString)
        Assert.Equal("Other", Scalar("SELECT Portfolio FROM tblPortFolio WHERE PFID=7"))
        Assert.Equal(xOther, Sw.GetRegValue("DB"))
        xMain.Close()
    End Sub

    <Fact>
    Public Sub BackupCopiesTheDataFileBesideIt()
        Dim xMain As fMain = OpenMain()
        Dim xFile As String = Sw.cnnO.ConnectionString.Replace("data source=", "")
        ' The queued OK answers the "Data file copied to" box, so the click does not block.
        XtraMessageBox.Answers.Enqueue(DialogResult.OK)
        xMain.bbiBackup.PerformClick()
        Dim xCopy As String = Sw.BkpFile
        ' The copy is named from the data file's base name plus 14 digits, with the .quameno
        ' extension, in the same folder.
        Assert.Matches("Test\d{14}\.quameno$", xCopy)
        Assert.Equal(Path.GetDirectoryName(xFile), Path.GetDirectoryName(xCopy))
        Assert.True(File.Exists(xCopy))
        Assert.Equal("Data file copied to " & xCopy, XtraMessageBox.Shown.Last)
        xMain.Close()
    End Sub

    <Fact>
    Public Sub PreferencesAreSavedAndFormatDates()
        Dim xMain As fMain = OpenMain()
        Dim xAfterApply As DialogResult
        WithDialogs(Sub(f)
                        Dim xP As fPreferences = f
                        xP.DP_Amount.EditValue = 4
                        ' Apply saves and leaves the dialog open
                        xP.btnApply.PerformClick()
                        ' Apply saves but leaves DialogResult at None, so the dialog stays open
                        ' for the later edits.
                        xAfterApply = xP.DialogResult
                        xP.F_DateOrder.EditValue = "YY MM DD"
                        xP.F_DateSeparator.EditValue = "-"
                        xP.F_Time.EditValue = "24h (23:30)"
                        xP.btnOK.PerformClick()
                    End Sub, Sub() xMain.bbiPreferences.PerformClick())
        Assert.Equal(DialogResult.None, xAfterApply)
        Assert.Equal(4L, Scalar("SELECT DP_Amount FROM sysPref"))
        Assert.Equal("YY MM DD", Scalar("SELECT F_DateOrder FROM sysPref"))
        ' With YY MM DD, "-" and 24h, "20120131 23:59" becomes "2012-01-31 23:59".
        Assert.Equal("2012-01-31 23:59", Sw.SwFormatDate("20120131 23:59"))
        xMain.Close()
    End Sub

    <Fact>
    Public Sub FormatDateFollowsEachPreference()
        NewDataFile()
        ' Each row holds the order, format, separator, year format, time, input and expected
        ' output. For example, DD MM YY with "." and 4 Digit turns "20120131 3:45 pm" into
        ' "31.01.2012 3:45 PM". With XXXXXX, no separator is written and the month becomes JAN.
        Dim xCases As String()() = {
            New String() {"DD MM YY", "XX/XX/XX", ".", "4 Digit", "12h (11:30 PM)", "20120131 3:45 pm", "31.01.2012 3:45 PM"},
            New String() {"MM DD YY", "XX XX XX", "/", "2 Digit", "24h (23:30)", "20120131 12:15 pm", "01 31 12 12:15"},
            New String() {"DD MMM YY", "XXXXXX", "/", "4 Digit", "24h (23:30)", "20120131", "31JAN2012"}}
        For Each c As String() In xCases
            Sw.ExecSql(String.Format("UPDATE sysPref SET F_DateOrder='{0}', F_DateFormat='{1}', F_DateSeparator='{2}', F_YearFormat='{3}', F_Time='{4}'", c(0), c(1), c(2), c(3), c(4)))
            Assert.Equal(c(6), Sw.SwFormatDate(c(5)))
        Next
        ' Input that cannot be parsed comes back unchanged.
        Assert.Equal("not a date", Sw.SwFormatDate("not a date"))
        Sw.ExecSql("UPDATE sysPref SET F_DateSeparator='-'")
        Assert.Equal(Today.ToString("dd-MM-yyyy"), Sw.SwToday())
        ' a null preference keeps its default ("MM DD YY")
        Sw.ExecSql("UPDATE sysPref SET F_DateOrder=NULL")
        ' F_DateFormat is still XXXXXX from the last case, so the fallback order MM DD YY prints
        ' without separators.
        Assert.Equal("01312012", Sw.SwFormatDate("20120131"))
    End Sub

    <Fact>
    Public Sub MainWindowReopensWhereItWasLeft()
        Dim xMain As fMain = OpenMain()
        ' The window must be Normal for SetBounds to take effect. Closing it stores these bounds
        ' for the next Show.
        xMain.WindowState = FormWindowState.Normal
        xMain.SetBounds(40, 30, 700, 500)
        Pump()
        xMain.Close()
        Dim xFile As String = Sw.cnnO.ConnectionString
        ' Any dialog shown while the main window starts is closed.
        WithDialogs(Sub(f) f.Close(), Sub() Forms.fMain.Show())
        Assert.Equal(New System.Drawing.Rectangle(40, 30, 700, 500), Forms.fMain.Bounds)
        Forms.fMain.Close()
    End Sub

    <Fact>
    Public Sub AboutClosesAndRegistrationRefusesKeys()
        Dim xMain As fMain = OpenMain()
        Dim xSeen As New List(Of String)
        WithDialogs(Sub(f)
                        ' A form can reach the callback more than once, and only its first visit
                        ' is handled.
                        If xSeen.Contains(f.Name) Then Exit Sub
                        xSeen.Add(f.Name)
                        If TypeOf f Is fAbout Then CType(f, fAbout).btnAgree.PerformClick() : Exit Sub
                        Dim xR As fRegistration = f
                        Assert.Equal(32, xR.tAC.Text.Length)
                        ' Two OKs are queued, one for the empty-key message and one for the
                        ' wrong-key message.
                        XtraMessageBox.Answers.Enqueue(DialogResult.OK)
                        XtraMessageBox.Answers.Enqueue(DialogResult.OK)
                        xR.btnOK.PerformClick()
                        xR.tLK.Text = "not the key"
                        xR.btnOK.PerformClick()
                        xR.btnCancel.PerformClick()
                    End Sub, Sub()
                                 xMain.bbiAbout.PerformClick()
                                 xMain.bbiRegistration.PerformClick()
                             End Sub)
        Assert.Equal(New String() {"fAbout", "fRegistration"}, xSeen.ToArray)
        Assert.Equal(New String() {"License Key is empty!", "Wrong License Key!"}, XtraMessageBox.Shown.ToArray)
        Assert.True(Business.QUAMENO_isDemo)
        xMain.Close()
    End Sub
End Class
