Imports System.IO
Imports System.Reflection
Imports DevExpress.XtraEditors

''' <summary>
''' Tests of the exchange-rate list and its edit dialog, opened from fMain's menu. Each test that
''' clears the demo flag sets it back to True in its Finally block, so a failed assertion does not
''' leave it cleared.
''' </summary>
Public Class XRateTests

    ''' <summary>
    ''' X-Rates from fMain's menu: the demo gate, New (the list focuses the new rate), double-click
    ''' on a rate and on USD, and Delete of a system rate and of the new one.
    ''' </summary>
    <Fact>
    Public Sub XRateListAddsOpensAndDeletesRates()
        Dim xMain As fMain = OpenMain()
        Dim xShown As New List(Of String)
        Try
            xMain.bbiXRate.PerformClick()
            Pump()
            Dim f As fXRate = Forms.fXRate
            ' The grid shows every rate in tblXRate, so its row count is checked against a fresh
            ' count rather than a fixed number.
            Assert.Equal(CInt(Scalar("SELECT count(*) FROM tblXRate")), f.gv.RowCount)
            ' While the demo flag is still set, the New button is hidden.
            Assert.False(f.btnAppendSecurity.Visible)
            Focus(f, "EUR")
            ' The predicate accepts any form, so any modal dialog the double-click brought up
            ' would be recorded and closed. The empty list asserted next shows that none appeared
            ' while the demo flag was set.
            OnDialog(Function(d) True,
                     Sub(d)
                         xShown.Add(d.Name)
                         d.Close()
                     End Sub,
                     Sub() DoubleClick(f.grd))
            Assert.Empty(xShown)
            f.Close()

            ' From here on, with the flag cleared, New and double-click open fXRateE. The form is
            ' closed and opened again after the change.
            Business.QUAMENO_isDemo = False
            xMain.bbiXRate.PerformClick()
            Pump()
            f = Forms.fXRate
            ' This count is taken before ISK is added, so the final comparison shows that the add
            ' and the delete left the table as it was.
            Dim xRates As Long = Scalar("SELECT count(*) FROM tblXRate")
            ' The dialog is filled in and confirmed. Once it closes, the list must focus the new
            ' rate, which the next assertion reads.
            OnDialog(Function(d) TypeOf d Is fXRateE,
                     Sub(d)
                         Dim e As fXRateE = d
                         e.tXR.Text = "ISK"
                         e.tDescription.Text = "Icelandic Krona"
                         e.tXRUSD.EditValue = 0.095
                         e.SymbolY.Text = "ISKUSD=X"
                         e.btnOK.PerformClick()
                     End Sub,
                     Sub() f.btnAppendSecurity.PerformClick())
            Assert.Equal("ISK", f.gv.GetFocusedRowCellValue(f.colXR))
            Assert.Equal(0.095, CDbl(Scalar("SELECT XRUSD FROM tblXRate WHERE XR='ISK'")))
            Assert.Equal("ISKUSD=X", Scalar("SELECT SymbolY FROM tblXRate WHERE XR='ISK'"))

            ' Double-clicking the focused ISK row opens the dialog for that rate. Its code is
            ' recorded, and Cancel leaves the row as it was.
            OnDialog(Function(d) TypeOf d Is fXRateE,
                     Sub(d)
                         xShown.Add(CType(d, fXRateE).tXR.Text)
                         CType(d, fXRateE).btnCancel.PerformClick()
                     End Sub,
                     Sub() DoubleClick(f.grd))
            Assert.Equal({"ISK"}, xShown.ToArray)

            ' The list reloaded after the dialog; Delete takes the rate still focused.
            XtraMessageBox.Answers.Enqueue(DialogResult.No)
            ' With No the rate stays, as the count of one shows. The Yes that follows removes it.
            f.btnDeleteSecurity.PerformClick()
            Assert.Equal(1L, Scalar("SELECT count(*) FROM tblXRate WHERE XR='ISK'"))
            XtraMessageBox.Answers.Enqueue(DialogResult.Yes)
            f.btnDeleteSecurity.PerformClick()
            Assert.Equal(0L, Scalar("SELECT count(*) FROM tblXRate WHERE XR='ISK'"))
            Assert.Equal(xRates, Scalar("SELECT count(*) FROM tblXRate"))

            ' USD is refused both ways: double-click shows a message instead of the dialog, and
            ' Delete reports it as a system rate and keeps it in the table.
            Focus(f, "USD")
            XtraMessageBox.Answers.Enqueue(DialogResult.OK)
            DoubleClick(f.grd)
            Assert.Equal("USD attributes can't be changed", XtraMessageBox.Shown.Last)
            XtraMessageBox.Answers.Enqueue(DialogResult.OK)
            f.btnDeleteSecurity.PerformClick()
            Assert.Equal("System XRate can't be deleted!", XtraMessageBox.Shown.Last)
            Assert.Equal(1L, Scalar("SELECT count(*) FROM tblXRate WHERE XR='USD'"))
            Assert.Equal(CInt(Scalar("SELECT count(*) FROM tblXRate")), f.gv.RowCount)
        Finally
            Business.QUAMENO_isDemo = True
            xMain.Close()
        End Try
    End Sub

    ''' <summary>
    ''' fXRateE: a duplicate code is refused and Cancel discards; Apply inserts once and OK then
    ''' updates that row; editing a rate takes its MetaStock folder through the folder button
    ''' (a folder that isn't one is refused), lists the folder's securities and copies the one
    ''' double-clicked.
    ''' </summary>
    <Fact>
    Public Sub XRateDialogSavesChecksAndTakesMetastockFields()
        Dim xMain As fMain = OpenMain()
        ' The MetaStock folder sits in a unique temp path. An empty sibling folder, notms, serves
        ' as the folder that gets refused.
        Dim xMs As String = MetastockFolder()
        Dim xNotMs As String = Path.Combine(Path.GetDirectoryName(xMs), "notms")
        Directory.CreateDirectory(xNotMs)
        Try
            Business.QUAMENO_isDemo = False
            xMain.bbiXRate.PerformClick()
            Pump()
            Dim f As fXRate = Forms.fXRate
            ' This count is the baseline for both the refused duplicate and the single CLP insert.
            Dim xCount As Long = Scalar("SELECT count(*) FROM tblXRate")
            Dim xSeen As New List(Of String)

            ' The lowercase code "eur" is still refused as a duplicate of EUR. Changing the code
            ' to CLP and pressing Cancel then adds nothing, as the unchanged count shows.
            OnDialog(Function(d) TypeOf d Is fXRateE,
                     Sub(d)
                         Dim e As fXRateE = d
                         e.tXR.Text = "eur"
                         e.tXRUSD.EditValue = 1.1
                         XtraMessageBox.Answers.Enqueue(DialogResult.OK)
                         e.btnOK.PerformClick()
                         xSeen.Add(XtraMessageBox.Shown.Last)
                         e.tXR.Text = "CLP"
                         e.btnCancel.PerformClick()
                     End Sub,
                     Sub() f.btnAppendSecurity.PerformClick())
            Assert.Equal({"X-Rate already exists! Can't duplicate."}, xSeen.ToArray)
            Assert.Equal(xCount, Scalar("SELECT count(*) FROM tblXRate"))

            ' Apply stores CLP while the dialog stays open. The table grows by only one, yet the
            ' description and Y_Inverse typed after Apply are stored, so OK updated the row that
            ' Apply inserted.
            OnDialog(Function(d) TypeOf d Is fXRateE,
                     Sub(d)
                         Dim e As fXRateE = d
                         e.tXR.Text = "CLP"
                         e.tXRUSD.EditValue = 0.09
                         e.btnApply.PerformClick()
                         e.tDescription.Text = "Chilean Peso"
                         e.Y_Inverse.Checked = True
                         e.btnOK.PerformClick()
                     End Sub,
                     Sub() f.btnAppendSecurity.PerformClick())
            Assert.Equal(xCount + 1, Scalar("SELECT count(*) FROM tblXRate"))
            Assert.Equal("Chilean Peso", Scalar("SELECT Description FROM tblXRate WHERE XR='CLP'"))
            ' The checked Y_Inverse box reads back as the integer 1.
            Assert.Equal(1L, Scalar("SELECT Y_Inverse FROM tblXRate WHERE XR='CLP'"))

            Focus(f, "EUR")
            Dim xListed As New List(Of String)
            xSeen.Clear()
            OnDialog(Function(d) TypeOf d Is fXRateE,
                     Sub(d)
                         Dim e As fXRateE = d
                         ' The text "EUR True" shows that, when an existing rate is edited, its
                         ' code is read-only.
                         xSeen.Add(e.tXR.Text & " " & e.tXR.Properties.ReadOnly)
                         ' A folder that isn't a MetaStock folder.
                         e.Location.Text = xNotMs
                         ' The OK answers the refusal message. The MetaStock tab is selected
                         ' before its folder button is pressed.
                         XtraMessageBox.Answers.Enqueue(DialogResult.OK)
                         e.xtc.SelectedTabPage = e.tpMSTK
                         ' The folder browser is recognised as any modal form other than fXRateE,
                         ' and ClickOK accepts it on the path already typed in Location.
                         OnDialog(AddressOf IsFolderDialog, AddressOf ClickOK, Sub() e.btnLocation.PerformClick())
                         xSeen.Add(XtraMessageBox.Shown.Last)
                         ' The rate's symbol is not in the folder: browse it and pick one.
                         e.SymbolM.Text = "NONE"
                         e.Location.Text = xMs
                         ' Two answers are queued for this pass: OK for the first message and Yes
                         ' for the question after it. The queue is consumed in the order the form
                         ' asks.
                         XtraMessageBox.Answers.Enqueue(DialogResult.OK)
                         XtraMessageBox.Answers.Enqueue(DialogResult.Yes)
                         e.xtc.SelectedTabPage = e.tpMSTK
                         OnDialog(AddressOf IsFolderDialog, AddressOf ClickOK, Sub() e.btnLocation.PerformClick())
                         ' Each listed security comes with its last close. EURMS's final line
                         ' closes at 1.11 and JPYMS's at 151.
                         For i As Integer = 0 To e.gvMS.RowCount - 1
                             xListed.Add(e.gvMS.GetRowCellValue(i, "Symbol") & " " & e.gvMS.GetRowCellValue(i, "Last Price"))
                         Next
                         ' The EURMS row is both focused and selected before the double-click,
                         ' which copies that security into the rate's MetaStock fields.
                         e.gvMS.FocusedRowHandle = e.gvMS.LocateByValue(0, "Symbol", "EURMS")
                         e.gvMS.SelectRow(e.gvMS.FocusedRowHandle)
                         DoubleClick(e.grdMS)
                         e.btnOK.PerformClick()
                     End Sub,
                     Sub() DoubleClick(f.grd))
            Assert.Equal({"EUR True", "Not a MetaStock directory!"}, xSeen.ToArray)
            Assert.Equal({"EURMS 1.11", "JPYMS 151"}, xListed.ToArray)
            ' These values come from EURMS's last line: date 20240103, high 1.12 and close 1.11.
            ' Periodicity D comes from its header line. The prices are rounded to 4 places before
            ' comparison because they are read back as floating-point numbers.
            Dim xRow As DataRow = Sw.ExecSqlDT("SELECT SymbolM, MS_Location, MS_Date, MS_Close, MS_High, MS_Periodicity FROM tblXRate WHERE XR='EUR'").Rows(0)
            Assert.Equal("EURMS", xRow("SymbolM"))
            Assert.Equal(xMs, xRow("MS_Location"))
            Assert.Equal("20240103", xRow("MS_Date"))
            Assert.Equal(1.11, Math.Round(CDbl(xRow("MS_Close")), 4))
            Assert.Equal(1.12, Math.Round(CDbl(xRow("MS_High")), 4))
            Assert.Equal("D", xRow("MS_Periodicity"))
        Finally
            Business.QUAMENO_isDemo = True
            xMain.Close()
        End Try
    End Sub

    ''' <summary>A MetaStock folder in the stand-in's form with two securities (EURMS, JPYMS).</summary>
    Private Function MetastockFolder() As String
        ' The Guid path keeps runs apart. Beside an empty MASTER file there is one text file per
        ' security: a header line of symbol, name and periodicity, then dated price lines whose
        ' third and fifth fields the assertions read as high and close.
        Dim xDir As String = Path.Combine(Path.GetTempPath(), "quameno-tests", Guid.NewGuid.ToString("N"), "ms")
        Directory.CreateDirectory(xDir)
        File.WriteAllText(Path.Combine(xDir, "MASTER"), "")
        File.WriteAllText(Path.Combine(xDir, "EURMS.txt"), "EURMS,Euro,D" & vbLf & "20240102,1.09,1.1,1.08,1.095,0" & vbLf & "20240103,1.1,1.12,1.09,1.11,0" & vbLf)
        File.WriteAllText(Path.Combine(xDir, "JPYMS.txt"), "JPYMS,Yen,D" & vbLf & "20240103,150,152,149,151,0" & vbLf)
        Return xDir
    End Function

    Private Sub Focus(ByVal f As fXRate, ByVal xr As String)
        ' The selection is cleared first, so the rate found by code in colXR becomes the only
        ' selected row as well as the focused one.
        f.gv.ClearSelection()
        f.gv.FocusedRowHandle = f.gv.LocateByValue(0, f.colXR, xr)
        f.gv.SelectRow(f.gv.FocusedRowHandle)
    End Sub

    ''' <summary>Double-clicks a grid the way the mouse does (its rows' surface).</summary>
    Private Sub DoubleClick(ByVal grd As Control)
        ' The grid's first DataGridView child is the surface that receives the mouse.
        ' OnDoubleClick is protected, so it is invoked by reflection to raise DoubleClick. Pump
        ' then lets any dialog it opens run.
        Dim xSurface As Control = grd.Controls.OfType(Of DataGridView)().First()
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(xSurface, New Object() {EventArgs.Empty})
        Pump()
    End Sub

    ''' <summary>
    ''' Runs body; the first time each modal form for which isIt is True shows, onIt gets it (on
    ''' the UI thread; onIt may open further dialogs and handle them with OnDialog again). A fault
    ''' in onIt closes that form and is thrown after body.
    ''' </summary>
    Private Sub OnDialog(ByVal isIt As Func(Of Form, Boolean), ByVal onIt As Action(Of Form), ByVal body As Action)
        ' xDone keeps a dialog from being handled again on a later tick. xErr carries a fault out
        ' of the Tick handler, which runs inside body's message loop and cannot throw to this
        ' caller.
        Dim xDone As New HashSet(Of Form)
        Dim xErr As Exception = Nothing
        ' A Windows Forms timer ticks on the UI thread, even while a modal dialog's loop runs.
        ' That is how onIt reaches a dialog that body is blocked on.
        Dim xTimer As New Timer With {.Interval = 100}
        AddHandler xTimer.Tick, Sub()
                                    ' OpenForms is copied first because onIt may open or close
                                    ' forms during the loop.
                                    For Each xF As Form In Application.OpenForms.Cast(Of Form).ToList
                                        If xF.Modal AndAlso xF.Visible AndAlso Not xDone.Contains(xF) AndAlso isIt(xF) Then
                                            xDone.Add(xF)
                                            Try
                                                onIt(xF)
                                            Catch ex As Exception
                                                xErr = ex
                                                ' Closing the faulted dialog lets the blocking call
                                                ' in body return, so the error can be rethrown
                                                ' afterwards.
                                                xF.Close()
                                            End Try
                                            ' At most one dialog is handled per tick. A dialog
                                            ' opened from inside onIt is found on a later tick.
                                            Exit For
                                        End If
                                    Next
                                End Sub
        xTimer.Start()
        Try
            body()
        Finally
            ' Disposing the timer stops it, so it cannot act on dialogs shown by later steps.
            xTimer.Dispose()
        End Try
        If xErr IsNot Nothing Then Throw New Exception("in the dialog: " & xErr.Message, xErr)
    End Sub

    ''' <summary>
    ''' Inside fXRateE's handler, the folder browser is the only other modal form expected.
    ''' </summary>
    Private Function IsFolderDialog(ByVal f As Form) As Boolean
        Return Not TypeOf f Is fXRateE
    End Function

    ''' <summary>Presses the OK button of a dialog (the folder browser opened on the path given to it).</summary>
    Private Sub ClickOK(ByVal f As Form)
        ' This is a breadth-first walk: each control's children are appended to the list, and the
        ' loop ends when the index reaches the count, so every nested control is visited. Button
        ' text is compared with the mnemonic ampersand removed. First throws if no OK button
        ' exists.
        Dim xAll As New List(Of Control)({f})
        For i As Integer = 0 To Integer.MaxValue
            If i >= xAll.Count Then Exit For
            xAll.AddRange(xAll(i).Controls.Cast(Of Control))
        Next
        CType(xAll.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = "OK"), Button).PerformClick()
    End Sub
End Class
