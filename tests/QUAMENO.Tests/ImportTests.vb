Imports System.IO
Imports DevExpress.XtraEditors

''' <summary>
''' fMain's Import menus: securities from a CSV file or a MetaStock folder (fImportSecurities),
''' transactions from a CSV file with column and action mapping and templates (fImportTransactions, fActMap).
''' </summary>
Public Class ImportTests

    Public Sub New()
        ' fActMap is a dialog kept as a default instance from test to test, and its table adapter
        ' keeps the data file it was first opened on; each test starts with a new one.
        Forms.fActMap = Nothing
    End Sub

    ''' <summary>
    ''' A CSV with a header row and no line break after its last line; symbol and description from
    ''' columns, type and currency filled with fixed values; Select All; the existing symbol is
    ''' overwritten on Yes, the others are added, all with the CSV's source (Yahoo Finance).
    ''' </summary>
    <Fact>
    Public Sub ImportSecuritiesFromCsv()
        Dim xMain As fMain = OpenMain()
        Sw.ExecSql("INSERT INTO tblSecurity (Symbol, Description, lnkTypeID, lnkSourceID, lnkCurrencyID, Price) VALUES ('AAA', 'Old', 1, 4, 1, 7)")
        Dim xCsv As String = NewFile("sec.csv", "Symbol,Name,Kind,Cur" & vbCrLf & "AAA,Alpha Inc,Stock,USD" & vbCrLf & "BBB,Beta Corp,Bond,EUR" & vbCrLf & "CCC,Gamma Fund,Fund,GBP")
        xMain.bbiSecurityList.PerformClick()
        Pump()
        Assert.Equal(DevExpress.XtraBars.BarItemVisibility.Always, xMain.mnuImportS.Visibility)
        xMain.mnuImportS.PerformClick()
        Dim xF As fImportSecurities = Forms.fImportSecurities
        WithDialogs(Sub(f) AnswerDialog(f, xCsv), Sub() xF.btnLocation.PerformClick())
        Assert.Equal(3, xF.DataGridView1.RowCount)
        Assert.Equal({"Fill with ...", "Symbol", "Name", "Kind", "Cur"}, xF.cmbType.Properties.Items.Cast(Of Object).ToArray)
        xF.cmbSymbol.SelectedIndex = 0
        xF.cmbDescription.SelectedIndex = 1
        xF.cmbType.SelectedIndex = 0
        Assert.True(xF.cmbTypeList.Visible)
        xF.cmbTypeList.EditValue = 2L
        xF.cmbCurrency.SelectedIndex = 0
        xF.cmbCurrencyList.EditValue = 2L
        xF.SimpleButton1.PerformClick()
        Dim xAsked As New List(Of String)
        WithDialogs(Sub(f) xAsked.Add(AnswerMsgBox(f, If(xAsked.Count = 0, "Yes", "OK"))), Sub() xF.SimpleButton2.PerformClick())
        Assert.Equal({"Symbol ""AAA"" already exists, overwrite?", "Import completed"}, xAsked.ToArray)
        Assert.True(xMain.Visible)
        Assert.Equal("AAA:Alpha Inc:2:2:2:7|BBB:Beta Corp:2:2:2:0|CCC:Gamma Fund:2:2:2:0", Securities())
        Assert.Equal("BBB", Scalar("SELECT SymbolY FROM tblSecurity WHERE Symbol='BBB'"))
        Assert.False(xF.Visible)
        Assert.Equal(3, Forms.fSecurityList.DsSecurity.tblSecurity.Rows.Count)
        xMain.Close()
    End Sub

    ''' <summary>
    ''' A MetaStock folder through the MetaStock stand-in: one preview row per security with data
    ''' (the last record's prices); Import writes them with the MS_ fields, the chosen type and currency
    ''' and the MetaStock source.
    ''' </summary>
    <Fact>
    Public Sub ImportSecuritiesFromMetaStockFolder()
        Dim xMain As fMain = OpenMain()
        Dim xDir As String = Path.GetDirectoryName(NewFile("MASTER", ""))
        File.WriteAllText(Path.Combine(xDir, "AAA.txt"), "AAA,Alpha Inc,D" & vbLf & "20240314,10,11,9,10.5,1000" & vbLf & "20240315,10.5,12,10,11.25,2000" & vbLf)
        File.WriteAllText(Path.Combine(xDir, "BBB.txt"), "BBB,Beta, Corp,D" & vbLf & "20240315,20,21,19,20.5,500" & vbLf)
        File.WriteAllText(Path.Combine(xDir, "EMPTY.txt"), "EMPTY,No Data,D" & vbLf)
        xMain.bbiSecurityList.PerformClick()
        xMain.mnuImportS.PerformClick()
        Dim xF As fImportSecurities = Forms.fImportSecurities
        xF.cmbSource.SelectedIndex = 1
        Assert.False(xF.cmbSymbol.Enabled)
        WithDialogs(Sub(f) AnswerDialog(f, xDir), Sub() xF.btnLocation.PerformClick())
        Assert.Equal(2, xF.DataGridView1.RowCount)
        Assert.Equal("BBB|Beta, Corp|20.5|20240315", String.Join("|", Enumerable.Range(0, 4).Select(Function(i) xF.DataGridView1.Rows(1).Cells(i).Value)))
        xF.cmbTypeList.EditValue = 4L
        xF.cmbCurrencyList.EditValue = 3L
        xF.SimpleButton1.PerformClick()
        XtraMessageBox.Answers.Enqueue(DialogResult.OK)
        xF.SimpleButton2.PerformClick()
        Assert.Equal("AAA:Alpha Inc:4:1:3:11.25|BBB:Beta, Corp:4:1:3:20.5", Securities())
        Dim xR As DataRow = Sw.ExecSqlDT("SELECT * FROM tblSecurity WHERE Symbol='AAA'").Rows(0)
        Assert.Equal(xDir, xR("Location"))
        Assert.Equal("20240315", xR("MS_Date"))
        Assert.Equal({10.5F, 12.0F, 10.0F, 11.25F, 2000.0F}, {"MS_Open", "MS_High", "MS_Low", "MS_Close", "MS_Volume"}.Select(Function(c) CSng(xR(c))).ToArray)
        Assert.Equal("D", xR("MS_Periodicity"))
        Assert.Equal("AAA|AAA|Alpha Inc", xR("SymbolM") & "|" & xR("SymbolY") & "|" & xR("DescriptionM"))
        xMain.Close()
    End Sub

    ''' <summary>
    ''' CSV rules: quoted rows (commas inside quotes kept) and plain rows in one file; the header
    ''' option turns the header back into a row and the columns into "Column n"; type and currency
    ''' from columns holding their names; No on an existing symbol leaves it as it was.
    ''' </summary>
    <Fact>
    Public Sub SecurityCsvQuotesHeaderAndColumnsForTypeAndCurrency()
        Dim xMain As fMain = OpenMain()
        Sw.ExecSql("INSERT INTO tblSecurity (Symbol, Description, lnkTypeID, lnkSourceID, lnkCurrencyID, Price) VALUES ('AAA', 'Old', 1, 4, 1, 7)")
        Dim xCsv As String = NewFile("sec.csv", "Symbol,Name,Kind,Cur" & vbCrLf & """DDD"",""Delta, Ltd"",""Bond"",""EUR""" & vbCrLf & "AAA,Alpha,Fund,GBP" & vbCrLf & "EEE,Epsilon,Stock,JPY" & vbCrLf)
        xMain.bbiSecurityList.PerformClick()
        xMain.mnuImportS.PerformClick()
        Dim xF As fImportSecurities = Forms.fImportSecurities
        WithDialogs(Sub(f) AnswerDialog(f, xCsv), Sub() xF.btnLocation.PerformClick())
        Assert.Equal("DDD|Delta, Ltd|Bond|EUR", String.Join("|", xF.DataGridView1.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value)))
        xF.cFirst.Checked = False
        Assert.Equal(4, xF.DataGridView1.RowCount)
        Assert.Equal({"Fill with ...", "Column 1", "Column 2", "Column 3", "Column 4"}, xF.cmbType.Properties.Items.Cast(Of Object).ToArray)
        Assert.Equal("Name", xF.DataGridView1.Rows(0).Cells(1).Value)
        xF.cFirst.Checked = True
        Assert.Equal(3, xF.DataGridView1.RowCount)
        Assert.Equal({"Symbol", "Name", "Kind", "Cur"}, xF.cmbSymbol.Properties.Items.Cast(Of Object).ToArray)
        xF.cmbSymbol.SelectedIndex = 0
        xF.cmbDescription.SelectedIndex = 1
        xF.cmbType.SelectedIndex = 3
        xF.cmbCurrency.SelectedIndex = 4
        xF.SimpleButton1.PerformClick()
        XtraMessageBox.Answers.Enqueue(DialogResult.OK)
        WithDialogs(Sub(f) AnswerMsgBox(f, "No"), Sub() xF.SimpleButton2.PerformClick())
        Assert.Equal("AAA:Old:1:4:1:7|DDD:Delta, Ltd:2:2:2:0|EEE:Epsilon:1:2:4:0", Securities())
        xMain.Close()
    End Sub

    ''' <summary>
    ''' A ';' separated, quoted CSV imported from the transactions window: columns mapped, status,
    ''' lot and rate filled, the file's actions mapped in fActMap; the rows go to the portfolio with
    ''' amounts computed per action (an empty Amount cell too), an unknown symbol becomes a security, balances are recalculated.
    ''' </summary>
    <Fact>
    Public Sub ImportTransactionsFromCsv()
        Dim xMain As fMain = OpenMain()
        AddPortfolioAndSecurity()
        Dim xCsv As String = NewFile("tx.csv", String.Join(vbCrLf, {
            """Date"";""Action"";""Symbol"";""Description"";""Qty"";""Price"";""Amount"";""Comm"";""Cur""",
            """03/01/2024"";""DEP"";"""";""Cash in"";""0"";""0"";""1000"";""0"";""USD""",
            """03/15/2024"";""BUY"";""AAA"";"""";""10"";""12,5"";""0"";""1"";""USD""",
            """04/02/2024"";""BUY"";""NEWCOMPANYX"";""New Company"";""5"";""20"";"""";""0"";""USD""",
            """04/10/2024"";""SELL"";""aaa"";"""";""4"";""15"";""0"";""1"";""USD""",
            """04/20/2024"";""BUY"";""NEWCOMPANYX"";""New Company"";""1"";""20"";"""";""0"";""USD""", ""}))
        xMain.bbiTransaction.PerformClick()
        Pump()
        Assert.Equal(DevExpress.XtraBars.BarItemVisibility.Always, xMain.mnuImportT.Visibility)
        xMain.mnuImportT.PerformClick()
        Dim xF As fImportTransactions = Forms.fImportTransactions
        xF.cFieldSeparator.EditValue = ";"
        WithDialogs(Sub(f) AnswerDialog(f, xCsv), Sub() xF.btnLocation.PerformClick())
        Assert.Equal(5, xF.DataGridView1.RowCount)
        Assert.Equal("03/15/2024|BUY|AAA||10|12,5|0|1|USD", String.Join("|", xF.DataGridView1.Rows(1).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value)))
        MapColumns(xF)
        MapActions(xF, New Dictionary(Of String, Integer) From {{"DEP", 3}, {"BUY", 1}, {"SELL", 2}})
        xF.SimpleButton1.PerformClick()
        XtraMessageBox.Answers.Enqueue(DialogResult.No)
        XtraMessageBox.Answers.Enqueue(DialogResult.OK)
        xF.SimpleButton2.PerformClick()
        Assert.StartsWith("Import completed!" & vbNewLine & "New security(ies) added", XtraMessageBox.Shown.Last)
        Assert.Equal("2024-03-01:3:0:0:0:0:1000:1000:Cash in|2024-03-15:1:1:10:12.5:1:-126:874:Alpha|2024-04-02:1:2:5:20:0:-100:774:New Company|2024-04-10:2:1:4:15:1:59:833:Alpha|2024-04-20:1:2:1:20:0:-20:813:New Company", Transactions())
        Assert.Equal("NEWCOMPANY:New Company:1:3:1:20", String.Join(":", Sw.ExecSqlDT("SELECT Symbol, Description, lnkTypeID, lnkSourceID, lnkCurrencyID, Price FROM tblSecurity WHERE SID=2").Rows(0).ItemArray))
        ' a symbol over ten characters is stored cut to ten, and its second row finds it
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM tblSecurity WHERE Symbol='NEWCOMPANY'"))
        Assert.Equal(6.0, CDbl(Scalar("SELECT ShareBal FROM tblTransaction WHERE TDate LIKE '2024-04-10%'")))
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM tblTransaction WHERE lnkPFID<>1 OR lnkStatusID<>1 OR lnkLotID<>1 OR XRate<>1 OR lnkCurID<>1")))
        Assert.False(xF.Visible)
        xMain.Close()
    End Sub

    ''' <summary>
    ''' Date rules on a plain ',' file: fixed-width "XXXXXX" dates read year first with a two-digit
    ''' year in the 2000s (the sample shows the pattern); on a quoted ';' file "XX XX XX" dates read
    ''' day first with a four-digit year.
    ''' </summary>
    <Fact>
    Public Sub DateFormatsOnCommaAndSemicolonFiles()
        Dim xMain As fMain = OpenMain()
        AddPortfolioAndSecurity()
        xMain.bbiTransaction.PerformClick()
        Dim xF As fImportTransactions = LoadFile(xMain, ",", "Date,Action,Symbol,Description,Qty,Price,Amount,Comm,Cur" & vbCrLf & "240315,DEP,,Cash,0,0,500,0,USD" & vbCrLf & "240401,BUY,AAA,,2,10,0,0,USD" & vbCrLf)
        xF.cmbDateFormat.SelectedIndex = 2
        xF.cmbDateOrder.SelectedIndex = 2
        xF.cmbYearFormat.SelectedIndex = 0
        Assert.Equal((Now.Year Mod 100).ToString("00") & "1231", xF.lSample.Text)
        Import(xF)
        Assert.Equal("Import completed!", XtraMessageBox.Shown.Last)

        xF = LoadFile(xMain, ";", """Date"";""Action"";""Symbol"";""Description"";""Qty"";""Price"";""Amount"";""Comm"";""Cur""" & vbCrLf & """05 04 2024"";""SELL"";""AAA"";"""";""1"";""12"";""0"";""0"";""USD""")
        xF.cmbDateFormat.SelectedIndex = 1
        xF.cmbDateOrder.SelectedIndex = 1
        Assert.Equal("31 12 " & Now.Year, xF.lSample.Text)
        Import(xF)
        Assert.Equal("2024-03-15:3:0:0:0:0:500:500:Cash|2024-04-01:1:1:2:10:0:-20:480:Alpha|2024-04-05:2:1:1:12:0:12:492:Alpha", Transactions())
        xMain.Close()
    End Sub

    ''' <summary>
    ''' Checks before writing: a selected row with an action not mapped in fActMap stops the whole
    ''' import; a bad date (31 February) ends it with an error at that row; with only the good row
    ''' selected the import goes through.
    ''' </summary>
    <Fact>
    Public Sub UnknownActionAndBadDateStopTheImport()
        Dim xMain As fMain = OpenMain()
        AddPortfolioAndSecurity()
        xMain.bbiTransaction.PerformClick()
        Dim xF As fImportTransactions = LoadFile(xMain, ",", "Date,Action,Symbol,Description,Qty,Price,Amount,Comm,Cur" & vbCrLf & "03/15/2024,BUY,AAA,,2,10,0,0,USD" & vbCrLf & "02/31/2024,BUY,AAA,,1,10,0,0,USD" & vbCrLf & "03/20/2024,XFER,AAA,,1,10,0,0,USD" & vbCrLf)
        xF.SimpleButton1.PerformClick()
        XtraMessageBox.Answers.Enqueue(DialogResult.OK)
        xF.SimpleButton2.PerformClick()
        Assert.Equal("Unknown Action found for selected rows!", XtraMessageBox.Shown.Last)

        xF.DataGridView1.ClearSelection()
        xF.DataGridView1.Rows(1).Selected = True
        Import(xF, False)
        Assert.Equal("Error occured!" & vbNewLine & "Year, Month, and Day parameters describe an un-representable DateTime.", XtraMessageBox.Shown.Last)
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM tblTransaction")))

        xF.DataGridView1.ClearSelection()
        xF.DataGridView1.Rows(0).Selected = True
        Import(xF, False)
        Assert.Equal("Import completed!", XtraMessageBox.Shown.Last)
        Assert.Equal("2024-03-15:1:1:2:10:0:-20:-20:Alpha", Transactions())
        xMain.Close()
    End Sub

    ''' <summary>
    ''' Templates: an empty name is refused (No leaves without saving), a named one keeps the
    ''' mapping and the action map; loaded in a new window on the same file it restores both
    ''' (the action map through "..."); Delete removes it after the confirmation.
    ''' </summary>
    <Fact>
    Public Sub TemplatesSaveLoadAndDelete()
        Dim xMain As fMain = OpenMain()
        AddPortfolioAndSecurity()
        Dim xCsv As String = NewFile("tx.csv", "Date,Action,Symbol,Description,Qty,Price,Amount,Comm,Cur" & vbCrLf & "03/15/2024,BUY,AAA,,10,12.5,0,1,USD" & vbCrLf & "04/10/2024,SELL,AAA,,4,15,0,1,USD" & vbCrLf)
        xMain.bbiTransaction.PerformClick()
        xMain.mnuImportT.PerformClick()
        Dim xF As fImportTransactions = Forms.fImportTransactions
        WithDialogs(Sub(f) AnswerDialog(f, xCsv), Sub() xF.btnLocation.PerformClick())
        MapColumns(xF)
        MapActions(xF, New Dictionary(Of String, Integer) From {{"BUY", 1}, {"SELL", 2}})

        XtraMessageBox.Answers.Enqueue(DialogResult.No)
        WithDialogs(Sub(f) AnswerInputBox(f, ""), Sub() xF.SimpleButton3.PerformClick())
        Assert.Equal("Null value can't be done!Retry?", XtraMessageBox.Shown.Last)
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM tblTransImportTemp")))
        WithDialogs(Sub(f) AnswerInputBox(f, "Broker"), Sub() xF.SimpleButton3.PerformClick())
        Dim xID As Long = CLng(Scalar("SELECT ID FROM tblTransImportTemp WHERE Name='Broker'"))
        Assert.Equal("True:0:MM DD YY:XX/XX/XX:/:4:1:0:Executed:0:AVERAGE:0:2:3:4:5:7:-1:-1:-1:9:6", String.Join(":", Sw.ExecSqlDT("SELECT FirstLine,Skiplines,DateOrder,DateFormat,DateSeparator,YearFormat,MAction,MStatus,MStatusFill,MLot,MLotFill,MDate,MSymbol,MDescription,MQuantity,MPrice,MCommission,MAccruedInterest,MOtherFee,MTaxWithheld,MCurrency,MAmount FROM tblTransImportTemp").Rows(0).ItemArray))
        Assert.Equal("BUY=1|SELL=2", String.Join("|", Sw.ExecSqlDT("SELECT ACT1 || '=' || ACT2 FROM tblTransImportTempD WHERE lnkID=" & xID & " ORDER BY ACT1").Rows.Cast(Of DataRow).Select(Function(r) r(0))))
        xF.Close()

        xMain.mnuImportT.PerformClick()
        xF = Forms.fImportTransactions
        WithDialogs(Sub(f) AnswerDialog(f, xCsv), Sub() xF.btnLocation.PerformClick())
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM tblActMap")))
        xF.cmbTemplate.EditValue = xID
        xF.SimpleButton4.PerformClick()
        Assert.Equal({2, 4, 9, 0}, {xF.cmbSymbol.SelectedIndex, xF.cmbQuantity.SelectedIndex, xF.cmbCurrency.SelectedIndex, xF.cmbStatus.SelectedIndex})
        Assert.Equal("4 Digit", xF.cmbYearFormat.Text)
        Assert.True(xF.cmbStatusFill.Visible)
        Assert.Equal(1L, CLng(xF.cmbStatusFill.EditValue))
        WithDialogs(Sub(f) CType(f, fActMap).btnOk.PerformClick(), Sub() xF.bActionMap.PerformClick())
        Assert.Equal("BUY=1|SELL=2", String.Join("|", Sw.ExecSqlDT("SELECT Their || '=' || Our FROM tblActMap ORDER BY Their").Rows.Cast(Of DataRow).Select(Function(r) r(0))))

        XtraMessageBox.Answers.Enqueue(DialogResult.Yes)
        xF.btnDelete.PerformClick()
        Assert.Equal("Confirm delete?", XtraMessageBox.Shown.Last)
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM tblTransImportTemp")))
        xMain.Close()
    End Sub

    ''' <summary>Opens the import window from fMain, loads the file with the separator, maps the columns and BUY/SELL/DEP.</summary>
    Private Shared Function LoadFile(ByVal xMain As fMain, ByVal sep As String, ByVal text As String) As fImportTransactions
        Dim xCsv As String = NewFile("tx.csv", text)
        xMain.mnuImportT.PerformClick()
        Dim xF As fImportTransactions = Forms.fImportTransactions
        xF.cFieldSeparator.EditValue = sep
        WithDialogs(Sub(f) AnswerDialog(f, xCsv), Sub() xF.btnLocation.PerformClick())
        MapColumns(xF)
        MapActions(xF, New Dictionary(Of String, Integer) From {{"DEP", 3}, {"BUY", 1}, {"SELL", 2}})
        Return xF
    End Function

    ''' <summary>Import with the selected rows; no template; the closing message confirmed.</summary>
    Private Shared Sub Import(ByVal xF As fImportTransactions, Optional ByVal selectAll As Boolean = True)
        If selectAll Then xF.SimpleButton1.PerformClick()
        XtraMessageBox.Answers.Enqueue(DialogResult.No)
        XtraMessageBox.Answers.Enqueue(DialogResult.OK)
        xF.SimpleButton2.PerformClick()
    End Sub

    Private Shared Sub AddPortfolioAndSecurity()
        Sw.ExecSql("INSERT INTO tblPortFolio (PFID, Portfolio, lnkCurID) VALUES (1, 'Main', 1)")
        Sw.ExecSql("INSERT INTO tblSecurity (SID, Symbol, Description, lnkTypeID, lnkCurrencyID, PriceFactor) VALUES (1, 'AAA', 'Alpha', 1, 1, 1)")
    End Sub

    ''' <summary>The columns of the test files: Date, Action, Symbol, Description, Qty, Price, Amount, Comm, Cur; status, lot and rate filled.</summary>
    Private Shared Sub MapColumns(ByVal xF As fImportTransactions)
        xF.cmbPortfolio.EditValue = 1L
        xF.cmbDate.SelectedIndex = 0
        xF.cmbDateOrder.SelectedIndex = 0
        xF.cmbDateFormat.SelectedIndex = 0
        xF.cmbDateSeparator.SelectedIndex = 0
        xF.cmbYearFormat.SelectedIndex = 1
        xF.cmbAction.SelectedIndex = 1
        xF.cmbSymbol.SelectedIndex = 2
        xF.cmbDescription.SelectedIndex = 3
        xF.cmbQuantity.SelectedIndex = 4
        xF.cmbPrice.SelectedIndex = 5
        xF.cmbAmount.SelectedIndex = 6
        xF.cmbFee.SelectedIndex = 7
        xF.cmbCurrency.SelectedIndex = 9
        xF.cmbStatus.SelectedIndex = 0
        xF.cmbStatusFill.EditValue = 1L
        xF.cmbLot.SelectedIndex = 0
        xF.cmbLotFill.EditValue = 1L
        xF.cmbXRate.SelectedIndex = 0
    End Sub

    ''' <summary>Opens fActMap from the "..." button and picks our action for each of the file's actions, saving each row.</summary>
    Private Shared Sub MapActions(ByVal xF As fImportTransactions, ByVal map As Dictionary(Of String, Integer))
        Dim xDone As Boolean = False
        WithDialogs(Sub(f)
                        If xDone Then Return
                        xDone = True
                        Dim xA As fActMap = CType(f, fActMap)
                        For h As Integer = 0 To xA.gv.RowCount - 1
                            Dim xTheir As String = CStr(xA.gv.GetRowCellValue(h, "Their"))
                            If Not map.ContainsKey(xTheir) Then Continue For
                            xA.gv.FocusedRowHandle = h
                            xA.gv.SetRowCellValue(h, "Our", CLng(map(xTheir)))
                            xA.grd.EmbeddedNavigator.PerformClick(xA.grd.EmbeddedNavigator.Buttons.EndEdit)
                        Next
                        xA.btnOk.PerformClick()
                    End Sub, Sub() xF.bActionMap.PerformClick())
    End Sub

    ''' <summary>TDate:Action:SID:Qty:Price:Fee:Amount:Balance:Description of the transactions by date.</summary>
    Private Shared Function Transactions() As String
        Return String.Join("|", Sw.ExecSqlDT("SELECT substr(TDate,1,10), lnkActionID, lnkSID, Quantity, Price, Fee, Amount, Balance, TDescription FROM tblTransaction ORDER BY TDate, TID").Rows.Cast(Of DataRow).Select(Function(r) String.Join(":", r.ItemArray.Select(Function(v) Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)))))
    End Function

    ''' <summary>Types the text into the input box and presses OK.</summary>
    Private Shared Sub AnswerInputBox(ByVal f As Form, ByVal text As String)
        f.Controls.OfType(Of TextBox).First.Text = text
        f.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
    End Sub

    Private Shared Function Securities() As String
        Return String.Join("|", Sw.ExecSqlDT("SELECT Symbol, Description, lnkTypeID, lnkSourceID, lnkCurrencyID, Price FROM tblSecurity ORDER BY Symbol").Rows.Cast(Of DataRow).Select(Function(r) String.Join(":", r.ItemArray.Select(Function(v) Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)))))
    End Function

    Private Shared Function NewFile(ByVal name As String, ByVal text As String) As String
        Dim xDir As String = Path.Combine(Path.GetTempPath(), "quameno-tests", Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(xDir)
        File.WriteAllText(Path.Combine(xDir, name), text)
        Return Path.Combine(xDir, name)
    End Function

    ''' <summary>Answers the open-file or folder dialog as a user does: the path typed or chosen, then Open/OK.</summary>
    Private Shared Sub AnswerDialog(ByVal f As Form, ByVal path As String)
        Dim xOwner As Object = f.GetType.GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
        If TypeOf xOwner Is FolderBrowserDialog Then
            CType(xOwner, FolderBrowserDialog).SelectedPath = path
        Else
            f.Controls.OfType(Of ComboBox).First(Function(c) c.GetType Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
        End If
        f.Controls.OfType(Of Button).First(Function(b) b.Text = "Open" OrElse b.Text = "OK").PerformClick()
    End Sub

    ''' <summary>Presses the named button of a plain message box; returns the message.</summary>
    Private Shared Function AnswerMsgBox(ByVal f As Form, ByVal button As String) As String
        Dim xText As String = CStr(f.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
        f.Controls.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = button).PerformClick()
        Return xText
    End Function
End Class
