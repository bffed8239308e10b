Imports System.IO
Imports DevExpress.XtraEditors

''' <summary>
''' fMain's Import menus: securities from a CSV file or a MetaStock folder (fImportSecurities),
''' transactions from a CSV file with column and action mapping and templates (fImportTransactions, fActMap).
''' </summary>
Public Class ImportTests

    ''' <summary>
    ''' A CSV with a header row; symbol and description from columns, type and currency filled with
    ''' fixed values; Select All; the existing symbol is overwritten on Yes, the others are added.
    ''' </summary>
    <Fact>
    Public Sub ImportSecuritiesFromCsv()
        Dim xMain As fMain = OpenMain()
        Sw.ExecSql("INSERT INTO tblSecurity (Symbol, Description, lnkTypeID, lnkSourceID, lnkCurrencyID, Price) VALUES ('AAA', 'Old', 1, 4, 1, 7)")
        Dim xCsv As String = NewFile("sec.csv", "Symbol,Name,Kind,Cur" & vbCrLf & "AAA,Alpha Inc,Stock,USD" & vbCrLf & "BBB,Beta Corp,Bond,EUR" & vbCrLf & "CCC,Gamma Fund,Fund,GBP" & vbCrLf)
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
        XtraMessageBox.Answers.Enqueue(DialogResult.OK)
        Dim xAsked As New List(Of String)
        WithDialogs(Sub(f) xAsked.Add(AnswerMsgBox(f, "Yes")), Sub() xF.SimpleButton2.PerformClick())
        Assert.Equal({"Symbol ""AAA"" already exists, overwrite?"}, xAsked.ToArray)
        Assert.Equal("Import completed", XtraMessageBox.Shown.Last)
        Assert.Equal("AAA:Alpha Inc:2:3:2:7|BBB:Beta Corp:2:3:2:0|CCC:Gamma Fund:2:3:2:0", Securities())
        Assert.Equal("BBB", Scalar("SELECT SymbolY FROM tblSecurity WHERE Symbol='BBB'"))
        Assert.False(xF.Visible)
        Assert.Equal(3, Forms.fSecurityList.DsSecurity.tblSecurity.Rows.Count)
        xMain.Close()
    End Sub

    ''' <summary>
    ''' A MetaStock folder through the MetaStock stand-in: one preview row per security with data
    ''' (the last record's prices); Import writes them with the MS_ fields, the chosen type and currency.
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
        Assert.Equal("AAA:Alpha Inc:4:3:3:11.25|BBB:Beta, Corp:4:3:3:20.5", Securities())
        Dim xR As DataRow = Sw.ExecSqlDT("SELECT * FROM tblSecurity WHERE Symbol='AAA'").Rows(0)
        Assert.Equal(xDir, xR("Location"))
        Assert.Equal("20240315", xR("MS_Date"))
        Assert.Equal({10.5F, 12.0F, 10.0F, 11.25F, 2000.0F}, {"MS_Open", "MS_High", "MS_Low", "MS_Close", "MS_Volume"}.Select(Function(c) CSng(xR(c))).ToArray)
        Assert.Equal("D", xR("MS_Periodicity"))
        Assert.Equal("AAA|AAA|Alpha Inc", xR("SymbolM") & "|" & xR("SymbolY") & "|" & xR("DescriptionM"))
        xMain.Close()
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
        Dim xText As String = String.Join(" ", f.Controls.OfType(Of Control).Where(Function(c) Not TypeOf c Is Button).Select(Function(c) c.Text))
        f.Controls.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = button).PerformClick()
        Return xText
    End Function
End Class
