Imports System.IO
Imports System.Reflection
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' Portfolios (Portfolio menu) and the Export menu on the active grid.
''' </summary>
Public Class PortfolioTests

    Private Shared Sub PressKey(ByVal grd As GridControl, ByVal k As Keys)
        ' The grid's first DataGridView child is the surface that receives keys; First throws if
        ' the grid has none.
        Dim xSurface As Control = grd.Controls.OfType(Of DataGridView)().First()
        ' OnKeyDown is protected on Control, so reflection calls it and the grid's key handlers
        ' run as for a real key press.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(xSurface, New Object() {New KeyEventArgs(k)})
    End Sub

    Private Shared Sub AddRow(ByVal grd As GridControl, ByVal ParamArray fieldsAndValues As Object())
        Dim gv As GridView = grd.MainView
        ' Arguments are pairs of field name and value, so the count must be even; ("Portfolio",
        ' "Trading", "lnkCurID", 2) sets two cells.
        For i As Integer = 0 To fieldsAndValues.Length - 1 Step 2
            gv.SetRowCellValue(GridControl.NewItemRowHandle, CStr(fieldsAndValues(i)), fieldsAndValues(i + 1))
        Next
        ' EndEdit validates the row and, when it passes, saves it to tblPortFolio.
        grd.EmbeddedNavigator.PerformClick(grd.EmbeddedNavigator.Buttons.EndEdit)
    End Sub

    Private Shared Sub Focus(ByVal f As fPortFolio, ByVal name As String)
        ' Finds the first row whose Portfolio cell equals the name, searching from row 0, and
        ' focuses it.
        f.gv.FocusedRowHandle = f.gv.LocateByValue(0, "Portfolio", name)
    End Sub

    Private Shared Sub AddTransaction(ByVal pfID As Integer)
        ' Adds one fixed transaction (security 0, amount 100, action 3) to the given portfolio; a
        ' portfolio with a transaction gets the extra delete prompt and has its currency locked.
        Sw.ExecSql("INSERT INTO tblTransaction (lnkPFID, TDate, lnkSID, Amount, lnkActionID) VALUES (" & pfID & ", '2024-01-02', 0, 100, 3)")
    End Sub

    ''' <summary>
    ''' Two portfolios added in the new-item row with their currencies, a note edited, one deleted by
    ''' the Del key and one by Remove, each with its transactions; a portfolio added after reopening
    ''' the form gets a new number.
    ''' </summary>
    <Fact>
    Public Sub PortfoliosAreAddedEditedAndDeleted()
        Dim xMain As fMain = OpenMain()
        ' Demo mode must be off for the grid to be editable; the last gate test shows it read-only
        ' when demo mode is on.
        Business.QUAMENO_isDemo = False
        xMain.bbiPortFolio.PerformClick()
        Dim f As fPortFolio = Forms.fPortFolio
        AddRow(f.grd, "Portfolio", "Retirement", "lnkCurID", 1, "PFNote", "Long term")
        AddRow(f.grd, "Portfolio", "Trading", "lnkCurID", 2)
        ' group_concat in PFID order gives one "name|currency|note" entry per portfolio; ifnull
        ' turns a missing note into an empty string, hence "Trading|2|".
        Assert.Equal("Retirement|1|Long term,Trading|2|", Scalar("SELECT group_concat(Portfolio||'|'||lnkCurID||'|'||ifnull(PFNote,''), ',') FROM (SELECT * FROM tblPortFolio ORDER BY PFID)"))
        ' The currency column shows the lookup's text, so ID 2 displays as EUR.
        Assert.Equal("EUR", f.gv.GetRowCellDisplayText(f.gv.LocateByValue(0, "Portfolio", "Trading"), f.collnkCurID))

        Focus(f, "Retirement")
        f.gv.SetFocusedRowCellValue("PFNote", "Pension")
        ' Moving focus to another row saves the edited note; no navigator button is clicked.
        f.gv.FocusedRowHandle = f.gv.LocateByValue(0, "Portfolio", "Trading")
        Assert.Equal("Pension", Scalar("SELECT PFNote FROM tblPortFolio WHERE Portfolio='Retirement'"))

        Dim xRetirement As Integer = Scalar("SELECT PFID FROM tblPortFolio WHERE Portfolio='Retirement'")
        Dim xTrading As Integer = Scalar("SELECT PFID FROM tblPortFolio WHERE Portfolio='Trading'")
        ' Both portfolios get a transaction, so each delete asks twice.
        AddTransaction(xRetirement)
        AddTransaction(xTrading)
        Focus(f, "Trading")
        ' Two Yes answers, one for the plain confirmation and one for the related-transactions
        ' prompt, in the order checked below.
        XtraMessageBox.Answers.Enqueue(DialogResult.Yes)
        XtraMessageBox.Answers.Enqueue(DialogResult.Yes)
        PressKey(f.grd, Keys.Delete)
        Assert.Equal(0L, Scalar("SELECT count(*) FROM tblPortFolio WHERE PFID=" & xTrading))
        ' Deleting Trading also removed its transactions, while Retirement's transaction stays.
        Assert.Equal(0L, Scalar("SELECT count(*) FROM tblTransaction WHERE lnkPFID=" & xTrading))
        Assert.Equal(1L, Scalar("SELECT count(*) FROM tblTransaction WHERE lnkPFID=" & xRetirement))

        Focus(f, "Retirement")
        XtraMessageBox.Answers.Enqueue(DialogResult.Yes)
        XtraMessageBox.Answers.Enqueue(DialogResult.Yes)
        f.grd.EmbeddedNavigator.PerformClick(f.grd.EmbeddedNavigator.Buttons.Remove)
        Assert.Equal(0L, Scalar("SELECT count(*) FROM tblPortFolio"))
        Assert.Equal(0L, Scalar("SELECT count(*) FROM tblTransaction"))
        ' Each delete shows the plain confirmation first, then the related-transactions prompt.
        Assert.Equal({"Confirm Delete?", "Relational transactions exists.Confirm Delete?", "Confirm Delete?", "Relational transactions exists.Confirm Delete?"}, XtraMessageBox.Shown.ToArray)

        ' Savings is added, and the form is closed and reopened before Kids is added.
        AddRow(f.grd, "Portfolio", "Savings", "lnkCurID", 3)
        f.Close()
        xMain.bbiPortFolio.PerformClick()
        AddRow(Forms.fPortFolio.grd, "Portfolio", "Kids", "lnkCurID", 1)
        ' Ordering by PFID puts Kids after Savings, so the reopened form gave Kids a higher
        ' number.
        Assert.Equal("Savings,Kids", Scalar("SELECT group_concat(Portfolio, ',') FROM (SELECT * FROM tblPortFolio ORDER BY PFID)"))
        xMain.Close()
    End Sub

    ''' <summary>
    ''' A second portfolio of the same name, or one without a name or currency, is not saved and the
    ''' column says why; keeping a portfolio's own name while editing it is no duplicate.
    ''' </summary>
    <Fact>
    Public Sub DuplicateOrIncompletePortfolioIsRefused()
        Dim xMain As fMain = OpenMain()
        Business.QUAMENO_isDemo = False
        xMain.bbiPortFolio.PerformClick()
        Dim f As fPortFolio = Forms.fPortFolio
        AddRow(f.grd, "Portfolio", "Retirement", "lnkCurID", 1)
        ' The second Retirement is refused and stays in the new-item row.
        AddRow(f.grd, "Portfolio", "Retirement", "lnkCurID", 2)
        Assert.Equal("Duplicate Portfolio name!", f.gv.GetColumnError(f.colPortfolio))
        ' the reason shows on the screen: the refused row's Portfolio cell carries the error mark
        Assert.Equal("Duplicate Portfolio name!", f.grd.Controls.OfType(Of DataGridView).Single.CurrentRow.Cells.Cast(Of DataGridViewCell).Single(Function(c) c.OwningColumn.Tag Is f.colPortfolio).ErrorText)
        ' This overwrites the held row's name with Trading and clears its currency, which is now
        ' the missing field.
        AddRow(f.grd, "Portfolio", "Trading", "lnkCurID", Nothing)
        Assert.Equal("Currency field is required!", f.gv.GetColumnError(f.collnkCurID))
        ' The name is now empty and the currency 2, so the name is reported missing.
        AddRow(f.grd, "Portfolio", "", "lnkCurID", 2)
        Assert.Equal("Portfolio field is required!", f.gv.GetColumnError(f.colPortfolio))
        ' Only the first Retirement has been saved so far.
        Assert.Equal(1L, Scalar("SELECT count(*) FROM tblPortFolio"))
        ' Only the name is typed; the currency 2 left in the new-item row by the previous call is
        ' still there, so the row saves with lnkCurID 2.
        AddRow(f.grd, "Portfolio", "Trading")
        Assert.Equal(1L, Scalar("SELECT count(*) FROM tblPortFolio WHERE Portfolio='Trading' AND lnkCurID=2"))

        Focus(f, "Trading")
        ' Renaming Trading to an existing name must be refused like a duplicate insert.
        f.gv.SetFocusedRowCellValue("Portfolio", "Retirement")
        f.grd.EmbeddedNavigator.PerformClick(f.grd.EmbeddedNavigator.Buttons.EndEdit)
        Assert.Equal("Duplicate Portfolio name!", f.gv.GetColumnError(f.colPortfolio))
        ' Escape cancels the refused edit; the check at the end shows Trading kept its name.
        PressKey(f.grd, Keys.Escape)
        Focus(f, "Retirement")
        ' Retirement keeps its own name while its note changes; the save must not count it as its
        ' own duplicate.
        f.gv.SetFocusedRowCellValue("PFNote", "Kept")
        f.grd.EmbeddedNavigator.PerformClick(f.grd.EmbeddedNavigator.Buttons.EndEdit)
        Assert.Equal("Retirement|Kept,Trading|", Scalar("SELECT group_concat(Portfolio||'|'||ifnull(PFNote,''), ',') FROM (SELECT * FROM tblPortFolio ORDER BY PFID)"))
        xMain.Close()
    End Sub

    ''' <summary>
    ''' The currency is locked once a portfolio has transactions; a DefSys portfolio is kept by the Del
    ''' key and by Remove; in demo mode the grid is read-only and Del does nothing.
    ''' </summary>
    <Fact>
    Public Sub CurrencyLockSystemPortfolioAndDemoGate()
        Dim xMain As fMain = OpenMain()
        Business.QUAMENO_isDemo = False
        ' Main is DefSys, Side gets a transaction and Empty has none; together they cover the
        ' system-row refusal and both sides of the currency lock.
        Sw.ExecSql("INSERT INTO tblPortFolio (PFID, Portfolio, lnkCurID, DefSys) VALUES (1, 'Main', 1, 1), (2, 'Side', 1, 0), (3, 'Empty', 2, 0)")
        AddTransaction(2)
        xMain.bbiPortFolio.PerformClick()
        Dim f As fPortFolio = Forms.fPortFolio
        Focus(f, "Side")
        f.gv.FocusedColumn = f.collnkCurID
        f.gv.ShowEditor()
        ' Side has a transaction, so the currency editor stays closed.
        Assert.False(f.gv.IsEditing)
        Focus(f, "Empty")
        f.gv.FocusedColumn = f.collnkCurID
        f.gv.ShowEditor()
        ' Empty has no transactions, so its currency can still be changed.
        Assert.True(f.gv.IsEditing)
        f.gv.HideEditor()

        Focus(f, "Main")
        ' Yes passes the delete confirmation, and OK dismisses the system-row notice that follows;
        ' the same pair is queued again for Remove.
        XtraMessageBox.Answers.Enqueue(DialogResult.Yes)
        XtraMessageBox.Answers.Enqueue(DialogResult.OK)
        PressKey(f.grd, Keys.Delete)
        XtraMessageBox.Answers.Enqueue(DialogResult.Yes)
        XtraMessageBox.Answers.Enqueue(DialogResult.OK)
        f.grd.EmbeddedNavigator.PerformClick(f.grd.EmbeddedNavigator.Buttons.Remove)
        ' Both the Del key and Remove ended in the system-row notice.
        Assert.Equal(2, XtraMessageBox.Shown.Where(Function(s) s = "System based defined data can't be deleted!").Count)
        Assert.Equal(3L, Scalar("SELECT count(*) FROM tblPortFolio"))
        Assert.Equal(3, f.gv.DataRowCount)

        f.Close()
        ' Demo mode is switched on before reopening, so the new form is built in its demo state.
        Business.QUAMENO_isDemo = True
        xMain.bbiPortFolio.PerformClick()
        f = Forms.fPortFolio
        Assert.False(f.gv.OptionsBehavior.Editable)
        Assert.False(f.grd.EmbeddedNavigator.Buttons.Remove.Visible)
        XtraMessageBox.Shown.Clear()
        Focus(f, "Empty")
        ' WithDialogs closes any modal form that appears while Del is pressed; none may appear,
        ' and no message box either.
        WithDialogs(Sub(d) d.Close(), Sub() PressKey(f.grd, Keys.Delete))
        Assert.Empty(XtraMessageBox.Shown)
        ' Del in demo mode removed nothing.
        Assert.Equal(3L, Scalar("SELECT count(*) FROM tblPortFolio"))
        xMain.Close()
    End Sub

    ''' <summary>A double click opens the portfolio's transactions once.</summary>
    <Fact>
    Public Sub DoubleClickOpensTheTransactionsOfThePortfolio()
        Dim xMain As fMain = OpenMain()
        Sw.ExecSql("INSERT INTO tblPortFolio (PFID, Portfolio, lnkCurID) VALUES (1, 'Main', 1), (2, 'Side', 2)")
        xMain.bbiPortFolio.PerformClick()
        Dim f As fPortFolio = Forms.fPortFolio
        Focus(f, "Side")
        ' The double click goes to the grid's DataGridView surface, as a user's mouse would send
        ' it.
        Dim xSurface As Control = f.grd.Controls.OfType(Of DataGridView)().First()
        ' OnDoubleClick is protected on Control, so reflection calls it.
        Dim xDoubleClick As MethodInfo = GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        xDoubleClick.Invoke(xSurface, New Object() {EventArgs.Empty})
        ' Pump lets the first click's queued work finish, so the second click meets a transactions
        ' form that is already open.
        Pump()
        xDoubleClick.Invoke(xSurface, New Object() {EventArgs.Empty})
        Pump()
        Dim xT As fTransaction() = xMain.MdiChildren.OfType(Of fTransaction)().ToArray
        ' Two double clicks must still leave a single transactions form.
        Assert.Single(xT)
        Assert.Equal("Transactions Side", xT(0).Text)
        ' The form filters on the double-clicked portfolio, Side with PFID 2.
        Assert.Equal(2L, CLng(xT(0).lnkPFID.EditValue))
        xMain.Close()
    End Sub

    ''' <summary>
    ''' Answers the save dialog Sw.SwShowSaveFileDialog opens with the file name; closes any other
    ''' modal form. Returns how many save dialogs were shown.
    ''' </summary>
    Private Shared Function ExportTo(ByVal item As DevExpress.XtraBars.BarItem, ByVal file As String) As Integer
        ' Counts the export dialogs answered; a menu click that exports nothing returns 0.
        Dim xDialogs As Integer = 0
        ' OK answers any message box that reports the exported file could not be opened.
        XtraMessageBox.Answers.Enqueue(DialogResult.OK) ' the desktop may not open the file
        WithDialogs(Sub(d)
                        ' The file-name box is a plain ComboBox with DropDown style; the exact
                        ' type check leaves out controls derived from ComboBox.
                        Dim xName As ComboBox = d.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                        ' Only a dialog titled "Export - " with such a box is answered; any other
                        ' modal form is closed.
                        If d.Text.StartsWith("Export - ") AndAlso xName IsNot Nothing Then
                            xDialogs += 1
                            xName.Text = file
                            ' Clicking Save writes the file under the typed name.
                            d.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                        Else
                            d.Close()
                        End If
                    End Sub, Sub() item.PerformClick())
        ' Unused answers are dropped so that they cannot answer a later message box.
        XtraMessageBox.Answers.Clear()
        Return xDialogs
    End Function

    ''' <summary>
    ''' The Export menu writes the active form's grid: every kind from the portfolios, HTML from the
    ''' exchange rates, CSV from the transactions and the security list, and the portfolios again
    ''' once they are active again; one click asks once.
    ''' </summary>
    <Fact>
    Public Sub ExportMenuWritesTheActiveGrid()
        Dim xMain As fMain = OpenMain()
        ' The note "a;b" contains the CSV separator; CSV lines are only checked by their prefixes.
        Sw.ExecSql("INSERT INTO tblPortFolio (PFID, Portfolio, lnkCurID, PFNote) VALUES (1, 'Retirement', 1, 'a;b'), (2, 'Trading', 2, NULL)")
        Sw.ExecSql("INSERT INTO tblSecurity (Description, Symbol, lnkTypeID, lnkCurrencyID) VALUES ('Acme Corp', 'ACME', 1, 1)")
        Sw.ExecSql("INSERT INTO tblTransaction (lnkPFID, TDate, lnkSID, Amount, lnkActionID) VALUES (1, '2024-01-02', 0, 500, 3)")
        ' A fresh folder under the temp path for each run, so files from earlier runs are never
        ' read.
        Dim xDir As String = Path.Combine(Path.GetTempPath(), "quameno-tests", Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(xDir)
        xMain.bbiPortFolio.PerformClick()

        Assert.Equal(1, ExportTo(xMain.bbiCSV, Path.Combine(xDir, "pf.csv")))
        Dim xCsv As String() = File.ReadAllLines(Path.Combine(xDir, "pf.csv"))
        ' One header line plus one line per portfolio.
        Assert.Equal(3, xCsv.Length)
        ' The CSV uses the column captions as its header, separated by semicolons.
        Assert.Equal("PF No;Portfolio;Portfolio Currency;Note;Balance;First Date;Last Date", xCsv(0))
        Assert.StartsWith("1;Retirement;", xCsv(1))
        Assert.StartsWith("2;Trading;", xCsv(2))

        Assert.Equal(1, ExportTo(xMain.bbiHtml, Path.Combine(xDir, "pf.html")))
        Assert.Contains("<td>Trading</td>", File.ReadAllText(Path.Combine(xDir, "pf.html")))
        Assert.Equal(1, ExportTo(xMain.bbiXLS, Path.Combine(xDir, "pf.xls")))
        ' The .xls output is checked as text by looking for the cell markup around the name.
        Assert.Contains(">Retirement</Data>", File.ReadAllText(Path.Combine(xDir, "pf.xls")))
        Assert.Equal(1, ExportTo(xMain.bbixlsx, Path.Combine(xDir, "pf.xlsx")))
        ' ZipFile is loaded by its assembly-qualified name and called through reflection; the
        ' .xlsx file is a zip, and its first worksheet's XML is read from it.
        Dim xZipFile As Type = Type.GetType("System.IO.Compression.ZipFile, System.IO.Compression.FileSystem, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b77a5c561934e089")
        Using xZip As IDisposable = xZipFile.GetMethod("OpenRead").Invoke(Nothing, New Object() {Path.Combine(xDir, "pf.xlsx")})
            ' GetEntry and Open are late-bound calls on an Object.
            Dim xSheet As Object = CObj(xZip).GetEntry("xl/worksheets/sheet1.xml")
            Using xR As New StreamReader(CType(xSheet.Open(), Stream))
                Assert.Contains(">Trading</t>", xR.ReadToEnd())
            End Using
        End Using
        Assert.Equal(1, ExportTo(xMain.bbiPdf, Path.Combine(xDir, "pf.pdf")))
        Dim xPdf As String = File.ReadAllText(Path.Combine(xDir, "pf.pdf"))
        ' A PDF file begins with "%PDF-"; the name is then searched for in the raw file text.
        Assert.StartsWith("%PDF-", xPdf)
        Assert.Contains("Retirement", xPdf)

        ' fXRate hooks no CSV handler: the portfolios' handler is gone once they are inactive
        xMain.bbiXRate.PerformClick()
        Assert.Equal(0, ExportTo(xMain.bbiCSV, Path.Combine(xDir, "xr.csv")))
        ' HTML export works from the exchange rates, and EUR appears as a table cell.
        Assert.Equal(1, ExportTo(xMain.bbiHtml, Path.Combine(xDir, "xr.html")))
        Assert.Contains("<td>EUR</td>", File.ReadAllText(Path.Combine(xDir, "xr.html")))
        xMain.bbiTransaction.PerformClick()
        ' Choosing portfolio 1 loads Retirement's transaction into the grid before exporting.
        Forms.fTransaction.lnkPFID.EditValue = 1L
        Assert.Equal(1, ExportTo(xMain.bbiCSV, Path.Combine(xDir, "tr.csv")))
        Dim xTr As String() = File.ReadAllLines(Path.Combine(xDir, "tr.csv"))
        ' A header line and the one transaction of portfolio 1, amount 500.
        Assert.Equal(2, xTr.Length)
        Assert.Contains("500", xTr(1))
        xMain.bbiSecurityList.PerformClick()
        Assert.Equal(1, ExportTo(xMain.bbiCSV, Path.Combine(xDir, "sl.csv")))
        Assert.Contains(File.ReadAllLines(Path.Combine(xDir, "sl.csv")), Function(l) l.Contains("ACME"))

        xMain.bbiPortFolio.PerformClick()
        ' Once the portfolios are active again, CSV export asks once more.
        Assert.Equal(1, ExportTo(xMain.bbiCSV, Path.Combine(xDir, "pf2.csv")))
        ' The second CSV must match the first line for line.
        Assert.Equal(xCsv, File.ReadAllLines(Path.Combine(xDir, "pf2.csv")))
        xMain.Close()
    End Sub
End Class
