' Imports securities into TblSecurity from either a comma-delimited file or a folder read through
' the MSFLHelper.MSFL calls, staging them first in a grid. btnLocation_Click fills the shared
' table dt and binds it to DataGridView1. cFirst_CheckedChanged can then turn dt's first row into
' column names or back, and the column combos map file columns to symbol, description, type and
' currency. SimpleButton2_Click walks only the selected grid rows, inserting new symbols or, after
' a Yes answer, updating existing ones. cmbSource must be set before browsing, since it picks both
' the reader and the import path.
Imports System.IO

Public Class fImportSecurities

    ''' <summary>
    ''' Staging table shown in DataGridView1; cFirst_CheckedChanged renames its columns and moves
    ''' its first row in place, while the import reads cells from the grid rather than from this
    ''' table.
    ''' </summary>
    Private dt As DataTable

    Private Sub btnLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocation.Click

        ' A fresh table on each browse, so columns from an earlier file or folder never carry
        ' over.
        dt = New DataTable


        If cmbSource.SelectedItem = "Comma-delimited file (.csv)" Then

            Dim fDialog As New OpenFileDialog()

            If fDialog.ShowDialog = Windows.Forms.DialogResult.OK Then

                Location.Text = fDialog.FileName

                cmbCurrency.Enabled = True
                cmbDescription.Enabled = True
                cmbSymbol.Enabled = True
                cmbType.Enabled = True

                cmbCurrency.Properties.Items.Clear()
                cmbDescription.Properties.Items.Clear()
                cmbSymbol.Properties.Items.Clear()
                cmbType.Properties.Items.Clear()

                Dim headers As String()
                Dim str As String
                Dim sr As StreamReader = New StreamReader(fDialog.FileName)
                str = sr.ReadToEnd
                ' Removes each carriage return not followed by a line feed, together with the
                ' character after it, so a lone CR is not taken as a row break by the split below;
                ' CRLF pairs are kept.
                str = System.Text.RegularExpressions.Regex.Replace(str, ("\r[^\n]"), "")
                ' A last line without a line break gets one, so the loop below takes it too.
                If Not str.EndsWith(ControlChars.Lf) Then str &= ControlChars.NewLine
                ' A string passed where a Char is expected gives only its first character, so this
                ' splits on the carriage return alone. Example: "A,B" CRLF "1,2" CRLF gives "A,B",
                ' then "1,2" with a leading line feed, then a lone line feed.
                headers = str.Split(ControlChars.NewLine)
                Dim whArray As String()
                ' The header line alone fixes how many columns dt gets; it is split on plain
                ' commas, even when its fields are quoted.
                whArray = headers(0).Split(",")

                ' Currency and type lists get this filler at index 0, so their column entries sit
                ' one place above the cell index; symbol and description lists have no filler, so
                ' their index is the cell index.
                cmbCurrency.Properties.Items.Add("Fill with ...")
                cmbType.Properties.Items.Add("Fill with ...")

                Dim n As String
                ' With cFirst unchecked, columns are named Column 1, Column 2 and so on, the same
                ' names cFirst_CheckedChanged restores.
                For i = 1 To whArray.Length
                    If cFirst.Checked = True Then
                        n = whArray(i - 1)
                    Else
                        n = "Column " & i
                    End If
                    dt.Columns.Add(n)
                    cmbCurrency.Properties.Items.Add(n)
                    cmbDescription.Properties.Items.Add(n)
                    cmbSymbol.Properties.Items.Add(n)
                    cmbType.Properties.Items.Add(n)
                Next

                dt.Clear()

                Dim oneRow As String
                Dim tempArray As String()
                Dim htArray As String()

                Dim i2 As Integer = 0
                If cFirst.Checked Then
                    i2 = 1
                End If

                ' The last element, the line feed after the final carriage return, is never added.
                ' With cFirst checked, element 0 is skipped as the header line.
                For i = i2 To headers.Length - 2

                    oneRow = headers(i)
                    ' Drops that leading line feed, or any other control character, before the
                    ' quote check, so quoted rows after the first are recognised too.
                    If Asc(oneRow) < 32 Then
                        oneRow = oneRow.Remove(0, 1)
                    End If

                    ' A row quoted at both ends is split on the "," between fields, via a
                    ' temporary ~, and loses its outer quotes. Example: "AAPL","Apple Inc" becomes
                    ' AAPL~Apple Inc, then the fields AAPL and Apple Inc. Any other row is split
                    ' on every comma, quotes kept.
                    If oneRow.StartsWith("""") And oneRow.EndsWith("""") Then
                        oneRow = oneRow.Replace(""",""", "~")
                        oneRow = oneRow.Remove(0, 1)
                        oneRow = oneRow.Remove(oneRow.Length - 1, 1)
                        tempArray = oneRow.Split("~")
                        dt.Rows.Add(tempArray)
                    Else
                        htArray = oneRow.Split(",")
                        dt.Rows.Add(htArray)
                    End If
                Next


                sr.Close()

                DataGridView1.DataSource = dt
                ' The import button is enabled only once a source has been read into the grid.
                SimpleButton2.Enabled = True

            End If

        Else

            Dim fDialog As New FolderBrowserDialog()

            If fDialog.ShowDialog = Windows.Forms.DialogResult.OK Then

                Location.Text = fDialog.SelectedPath

                Dim hSecuIter As Byte = 0
                Dim Status As Integer
                Status = MSFLHelper.MSFL.MSFL1_Initialize("PFM", "A", 9100)

                ' SimpleButton2_Click reads these cells by position, so this column order must
                ' stay as it is.
                dt.Columns.Add("Symbol")
                dt.Columns.Add("Name")
                dt.Columns.Add("Last Price")
                dt.Columns.Add("Last Update")
                dt.Columns.Add("Open")
                dt.Columns.Add("High")
                dt.Columns.Add("Low")
                dt.Columns.Add("Volume")
                dt.Columns.Add("Periodicity")

                Dim sName, sDesc, periodicity As String
                Dim sLastClose, sOpen, sHigh, sLow, sValue As String
                Dim lVolume As Single
                Dim PriceRec() As MSFLHelper.MSFL.MSFLPriceRecord


                Status = MSFLHelper.MSFL.MSFL1_OpenDirectory(fDialog.SelectedPath, hSecuIter, 4)

                Dim SecurityInfo As New MSFLHelper.MSFL.MSFLSecurityInfo
                ' The size is set once before the first call; the same structure is then reused
                ' for every security.
                SecurityInfo.dwTotalSize = 148

                Status = MSFLHelper.MSFL.MSFL1_GetFirstSecurityInfo(hSecuIter, SecurityInfo)

                ' Only statuses 0 and 6 keep the loop going. The test sees the status from
                ' GetFirstSecurityInfo or GetNextSecurityInfo, each being the last assignment
                ' before it; statuses from the other calls inside are not checked.
                While Status = 0 Or Status = 6

                    sDesc = SecurityInfo.szSymbol
                    sName = SecurityInfo.szName
                    periodicity = SecurityInfo.cPeriodicity

                    ' Starting values only: GetDataRecordCount replaces the count, and a security
                    ' with no records adds no row but is still unlocked below.
                    ReDim PriceRec(0)
                    Dim NumRecs As UShort = 1

                    Status = MSFLHelper.MSFL.MSFL1_LockSecurity(SecurityInfo.hSecurity, 16)

                    Status = MSFLHelper.MSFL.MSFL1_GetDataRecordCount(SecurityInfo.hSecurity, NumRecs)


                    If NumRecs > 0 Then

                        Status = MSFLHelper.MSFL.MSFL1_SeekBeginData(SecurityInfo.hSecurity)


                        Dim RangeEndDate As New MSFLHelper.MSFL.DateTime

                        ' An upper bound of NumRecs gives NumRecs + 1 elements. The values below
                        ' come from index NumRecs - 1, taken with the count as it stands after the
                        ' read call; with 250 records the row uses element 249.
                        ReDim PriceRec(NumRecs)

                        Status = MSFLHelper.MSFL.MSFL2_ReadMultipleRecs(SecurityInfo.hSecurity, PriceRec, RangeEndDate, NumRecs, 3)

                        Dim tDate, tTime As Integer
                        Dim tClose, tOpen, tHigh, tLow As Single
                        Dim sDate, sClose, sHight As String
                        Dim scurrency As String

                        tClose = PriceRec(NumRecs - 1).fClose
                        tOpen = PriceRec(NumRecs - 1).fOpen
                        tHigh = PriceRec(NumRecs - 1).fHigh
                        tLow = PriceRec(NumRecs - 1).fLow
                        lVolume = PriceRec(NumRecs - 1).fVolume
                        tDate = PriceRec(NumRecs - 1).lDate

                        sDate = Convert.ToString(tDate)
                        tTime = PriceRec(NumRecs - 1).lTime
                        ' Only Last Price gets its decimal comma turned into a dot here, since the
                        ' folder-source insert writes this cell unquoted as Price, where 12,5 must
                        ' read as 12.5.
                        scurrency = Convert.ToString(tClose).Replace(",", ".")
                        sOpen = Convert.ToString(tOpen)
                        sHight = Convert.ToString(tHigh)
                        sLow = Convert.ToString(tLow)
                        sClose = Convert.ToString(tClose)
                        sValue = Convert.ToString(lVolume)


                        ' Symbol takes szSymbol and Name takes szName; the remaining values follow
                        ' the column order set above.
                        dt.Rows.Add(sDesc, sName, scurrency, sDate, sOpen, sHight, sLow, sValue, periodicity)

                    End If

                    Status = MSFLHelper.MSFL.MSFL1_UnlockSecurity(SecurityInfo.hSecurity)

                    Status = MSFLHelper.MSFL.MSFL1_GetNextSecurityInfo(SecurityInfo.hSecurity, SecurityInfo)

                End While

                DataGridView1.DataSource = dt
                SimpleButton2.Enabled = True

                ' Directory close and shutdown run once per browse, after the loop, pairing with
                ' the open and initialize calls above.
                Status = MSFLHelper.MSFL.MSFL1_CloseDirectory(hSecuIter)
                Status = MSFLHelper.MSFL.MSFL1_Shutdown()

            End If
        End If

        ' Preselecting the first row lets a one-row import proceed straight away; SimpleButton1,
        ' shown here, selects every row.
        If DataGridView1.RowCount > 0 Then
            DataGridView1.Rows(0).Selected = True
            SimpleButton1.Visible = True
        End If


    End Sub

    ''' <summary>
    ''' Writes each selected grid row to TblSecurity. The CSV path takes cells from the mapped
    ''' columns, the folder path from fixed positions, and each symbol is inserted or, if one
    ''' already exists ignoring case, updated after a Yes answer. Open security forms are refreshed
    ''' before this form closes.
    ''' </summary>
    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click

        If DataGridView1.SelectedRows.Count = 0 Then
            MsgBox("Please select rows to import")
        Else

            Dim metaID As Integer = Sw.Dlookup("SourceID", "tblSource", "SourceName='MetaStock'")
            Dim yahooID As Integer = Sw.Dlookup("SourceID", "tblSource", "SourceName='Yahoo Finance'")

            Dim source As String = ""
            Dim nsource As Integer

            ' Index 0 is the CSV source. nsource picks which INSERT runs below and is the
            ' lnkSourceID written for the security.
            If cmbSource.SelectedIndex = 0 Then
                nsource = yahooID
            Else
                nsource = metaID
                ' Only the folder path stores a Location; CSV imports store an empty string.
                source = Location.Text
            End If

            Dim symbol As String = ""
            Dim Desc As String = ""
            Dim type As String = ""
            Dim nstype As Integer

            Dim nsCurrcency As Integer

            Dim currency As String = ""
            Dim metatype As String = ""

            Dim vdate As String = ""
            Dim vtime As String = ""

            Dim vopen As String = ""
            Dim vhigh As String = ""
            Dim vlow As String = ""
            Dim vclose As String = ""
            Dim vvolume As String = ""

            For Each row As DataGridViewRow In DataGridView1.SelectedRows

                If cmbSource.SelectedIndex = 0 Then
                    ' Symbol and description lists have no filler entry, so SelectedIndex is used
                    ' as the cell index directly.
                    symbol = row.Cells(cmbSymbol.SelectedIndex).Value
                    Desc = row.Cells(cmbDescription.SelectedIndex).Value
                Else
                    ' Grid positions: 0 Symbol, 1 Name, 2 Last Price, 3 Last Update, 4 Open, 5
                    ' High, 6 Low, 7 Volume, 8 Periodicity. So vdate holds Last Price, vtime Last
                    ' Update and vclose Periodicity, and the insert below writes vtime to MS_DATE,
                    ' vdate to MS_CLOSE and Price, and vclose to MS_PERIODICITY.
                    symbol = row.Cells(0).Value
                    Desc = row.Cells(1).Value
                    ' The folder path never takes the lookup branch below, so its type comes from
                    ' cmbTypeList, not from this text.
                    type = "Stock"
                    vdate = row.Cells(2).Value
                    vtime = row.Cells(3).Value
                    vopen = row.Cells(4).Value
                    vhigh = row.Cells(5).Value
                    vlow = row.Cells(6).Value
                    vclose = row.Cells(8).Value
                    vvolume = row.Cells(7).Value

                End If

                ' A chosen type or currency column holds names, looked up per row. "Fill with ..."
                ' takes index 0 in these lists, so a column's cell index is one lower.
                If cmbType.SelectedItem <> "Fill with ..." And cmbSource.SelectedIndex = 0 Then
                    If cmbType.SelectedIndex > 0 Then type = row.Cells(cmbType.SelectedIndex - 1).Value
                    nstype = Sw.cIntX(Sw.ExecSqlScalar("Select ID From TblSecurityTypes WHERE TypeName='" & SqlText(type) & "'"))
                Else
                    ' Folder imports and the filler entry both use the one type picked in
                    ' cmbTypeList for every row.
                    nstype = cmbTypeList.EditValue
                End If

                If cmbCurrency.SelectedItem <> "Fill with ..." And cmbSource.SelectedIndex = 0 Then
                    If cmbCurrency.SelectedIndex > 0 Then currency = row.Cells(cmbCurrency.SelectedIndex - 1).Value
                    ' The currency name is bound as a parameter rather than spliced into the SQL,
                    ' so no quote doubling is needed here.
                    Using xCmd As New SQLite.SQLiteCommand("Select CurID From vCurrency WHERE Currency=@Currency", Sw.cnnO)
                        xCmd.Parameters.AddWithValue("@Currency", currency)
                        nsCurrcency = Sw.cIntX(xCmd.ExecuteScalar())
                    End Using
                Else
                    nsCurrcency = cmbCurrencyList.EditValue
                End If

                ' Case is ignored on both sides: aapl in the file matches an existing AAPL.
                Dim cnt As Integer = Sw.ExecSqlScalar("SELECT COUNT(*) FROM TblSecurity WHERE UPPER(Symbol)='" + SqlText(symbol.ToUpper) + "'")
                If cnt > 0 Then
                    ' Only Yes updates; No and Cancel both skip this symbol and the loop carries
                    ' on with the next row. The update touches description, type, source and
                    ' currency, not prices or Location.
                    If MsgBox("Symbol """ + symbol + """ already exists, overwrite?", MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then
                        Sw.ExecSql("UPDATE TblSecurity SET Description='" & SqlText(Desc) & "',lnkTypeID=" & nstype & ",lnkSourceID=" & nsource & ",lnkCurrencyID=" & nsCurrcency & " WHERE Symbol='" & SqlText(symbol) & "'")
                    End If
                Else

                    If nsource = metaID Then
                        ' Price is the one value spliced in without quotes, so it relies on Last
                        ' Price having a dot decimal, such as 12.5; MS_ForVal is always 4. Open,
                        ' High, Low and Volume have any comma turned into a dot here.
                        Sw.ExecSql("INSERT INTO TblSecurity(Symbol,Description,lnkTypeID,lnkSourceID,FixPrice,lnkCurrencyID,Location,MS_DATE,MS_OPEN,MS_HIGH,MS_LOW,MS_CLOSE,MS_VOLUME,MS_PERIODICITY,Price,MS_ForVal,DescriptionM,SymbolM,SymbolY) values ('" & SqlText(symbol) & "','" & SqlText(Desc) & "'," & nstype & "," & nsource & ",0," & nsCurrcency & ",'" & SqlText(source) & "','" & SqlText(vtime) & "','" & SqlText(vopen.Replace(",", ".")) & "','" & SqlText(vhigh.Replace(",", ".")) & "','" & SqlText(vlow.Replace(",", ".")) & "','" & SqlText(vdate) & "','" & SqlText(vvolume.Replace(",", ".")) & "','" & SqlText(vclose) & "'," & vdate & ",4,'" & SqlText(Desc) & "','" & SqlText(symbol) & "','" & SqlText(symbol) & "')")
                    Else
                        ' CSV rows store only the symbol, description and lookup IDs, with Price
                        ' and FixPrice 0, and copy the symbol into SymbolY.
                        Sw.ExecSql("INSERT INTO TblSecurity(Symbol,Description,lnkTypeID,lnkSourceID,FixPrice,lnkCurrencyID,Location,Price,SymbolY) values ('" & SqlText(symbol) & "','" & SqlText(Desc) & "'," & nstype & "," & nsource & ",0," & nsCurrcency & ",'" & SqlText(source) & "',0,'" & SqlText(symbol) & "')")
                    End If
                End If
            Next

            ' Open forms are refreshed so new or changed securities show without reopening them.
            If Sw.isLoaded("fSecurityList") Then fSecurityList.TblSecurityTableAdapter.Fill(fSecurityList.DsSecurity.tblSecurity)
            If Sw.isLoaded("fTransaction") Then fTransaction.DataRefresh()

            Sw.SwMsgI("Import completed")

            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, and turns
    ''' Nothing into an empty string; O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return If(value, "").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Index 1 switches to the folder source: column combos and cFirst are disabled and the fixed
    ''' lists supply type and currency. Any other index restores the column-mapping controls and
    ''' hides the lists. Both branches clear the currency and type combos but leave dt and the grid
    ''' as they are.
    ''' </summary>
    Private Sub cmbSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSource.SelectedIndexChanged

        If cmbSource.SelectedIndex = 1 Then

            cmbSymbol.Enabled = False
            cmbDescription.Enabled = False
            cmbType.Enabled = False
            cmbCurrency.Enabled = False

            cmbTypeList.Visible = True
            cmbCurrencyList.Visible = True

            cFirst.Enabled = False

            cmbCurrency.Properties.Items.Clear()
            cmbType.Properties.Items.Clear()

        Else

            cmbSymbol.Enabled = True
            cmbDescription.Enabled = True
            cmbType.Enabled = True
            cmbCurrency.Enabled = True

            cmbTypeList.Visible = False
            cmbCurrencyList.Visible = False

            cFirst.Enabled = True

            cmbCurrency.Properties.Items.Clear()
            cmbType.Properties.Items.Clear()

        End If

    End Sub

    ''' <summary>
    ''' The list appears when the filler is picked and stays visible if a column is chosen
    ''' afterwards.
    ''' </summary>
    Private Sub cmbCurrency_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCurrency.SelectedIndexChanged
        If cmbCurrency.SelectedItem = "Fill with ..." Then
            cmbCurrencyList.Visible = True
        End If
    End Sub

    Private Sub fImportSecurities_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' Any exception while filling either lookup goes to Sw.SwHata and the form still
            ' opens.
            Sw.SwFillLookup(cmbCurrencyList, "Select CurID,Currency,Description from vCurrency order by Currency", "CurID", "Currency,Description", False, "")

            ' The drop-down height is the Sw.Dcount value plus one, at most 20: 7 gives 8 rows, 19
            ' or more gives 20.
            If Sw.Dcount("*", "vCurrency", "") + 1 < 20 Then
                cmbCurrencyList.Properties.DropDownRows = Sw.Dcount("*", "vCurrency", "") + 1
            Else
                cmbCurrencyList.Properties.DropDownRows = 20
            End If

            Sw.SwFillLookup(cmbTypeList, "Select ID,TypeName from tblSecurityTypes order by TypeName", "ID", "TypeName", False, "")

            If Sw.Dcount("*", "tblSecurityTypes", "") + 1 < 20 Then
                cmbTypeList.Properties.DropDownRows = Sw.Dcount("*", "tblSecurityTypes", "") + 1
            Else
                cmbTypeList.Properties.DropDownRows = 20
            End If

        Catch ex As Exception
            Sw.SwHata(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same rule as for currency: picking the filler shows cmbTypeList, and it stays shown
    ''' afterwards.
    ''' </summary>
    Private Sub cmbType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbType.SelectedIndexChanged

        If cmbType.SelectedItem = "Fill with ..." Then
            cmbTypeList.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Moves the header between dt's first row and its column names without rereading the file, and
    ''' rebuilds the four column combos the same way btnLocation_Click does.
    ''' </summary>
    Private Sub cFirst_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cFirst.CheckedChanged

        ' Before any browse there is no table to reshape.
        If Location.Text = "" Then
            Exit Sub
        End If

        Dim currentValue As String
        Dim tr As DataRow

        cmbCurrency.Properties.Items.Clear()
        cmbDescription.Properties.Items.Clear()
        cmbSymbol.Properties.Items.Clear()
        cmbType.Properties.Items.Clear()

        cmbCurrency.Properties.Items.Add("Fill with ...")
        cmbType.Properties.Items.Add("Fill with ...")

        ' Checking makes row 0's values the column names and removes that row. Example: columns
        ' Column 1 and Column 2 with first row Symbol, Name become columns Symbol and Name.
        If cFirst.Checked Then

            For i = 0 To dt.Columns.Count - 1
                currentValue = dt.Rows(0).Item(i)
                dt.Columns(i).ColumnName = currentValue
                cmbCurrency.Properties.Items.Add(currentValue)
                cmbDescription.Properties.Items.Add(currentValue)
                cmbSymbol.Properties.Items.Add(currentValue)
                cmbType.Properties.Items.Add(currentValue)
            Next

            dt.Rows(0).Delete()

        Else
            ' Unchecking reverses this: the current names go into a new first row and the columns
            ' become Column 1 onward, so toggling twice gives back the same table.
            tr = dt.NewRow

            Dim columnName As String

            For i = 0 To dt.Columns.Count - 1
                columnName = "Column " & (i + 1)
                tr.Item(i) = dt.Columns(i).ColumnName
                dt.Columns(i).ColumnName = columnName
                cmbCurrency.Properties.Items.Add(columnName)
                cmbDescription.Properties.Items.Add(columnName)
                cmbSymbol.Properties.Items.Add(columnName)
                cmbType.Properties.Items.Add(columnName)
            Next

            dt.Rows.InsertAt(tr, 0)
        End If

        DataGridView1.Refresh()
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        ' Selects every row so the import takes them all.
        If DataGridView1.RowCount > 0 Then DataGridView1.SelectAll()
    End Sub
End Class
