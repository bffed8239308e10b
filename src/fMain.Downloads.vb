Imports System.IO
Imports System.Net
Imports System.Globalization
Imports MSFLHelper

''' <summary>
''' Price and rate download engines of the main window. Quotes come from the Yahoo Finance CSV
''' service or from MetaStock folders (MSFL) and are written to tblSecurity and tblXRate.
''' Securities are taken when FixPrice=0 and their source is the engine's source or Multiple (3);
''' rates (USD excluded) when their source is the engine's source or Multiple. A non-empty syms
''' limits the run to the symbols it lists ('A','B' or [A][B]).
''' PriceStatus: 0 no change, 1 up, 2 down, 3 not found (the grids' image combos).
''' </summary>
Partial Public Class fMain

    ' s symbol, n name, l1 last trade, d1 date, t1 time, c1 change, o open, h high, g low,
    ' v volume, p previous close (answer columns 0..10 in this order).
    Private Const dlYahooFields As String = "snl1d1t1c1ohgvp"
    ''' <summary>
    ''' dlYahooGet appends the escaped symbols, joined by "+", to this base and then adds "&amp;f="
    ''' and dlYahooFields.
    ''' </summary>
    Private Const dlYahooUrl As String = "http://download.finance.yahoo.com/d/quotes.csv?s="
    ''' <summary>
    ''' dlPick takes a row when its lnkSourceID equals the engine's own source ID or this value, so
    ''' a row with this value is refreshed by every engine.
    ''' </summary>
    Private Const dlMultiple As Integer = 3

    Public Sub xYahooFinance(ByVal a As String, ByVal syms As String)
        dlStatus("Downloading...")
        Dim srcID As Integer = dlSourceID("Yahoo Finance")
        Dim rows As List(Of DataRow) = dlPick(Sw.ExecSqlDT("Select SID,SymbolY,lnkSourceID from tblSecurity " & _
                "where FixPrice=0 and SymbolY is not null and SymbolY<>''"), "SymbolY", srcID, syms)
        ' The network fetch happens before the transaction opens, so an exception from dlYahooGet
        ' leaves tblSecurity untouched.
        Dim quotes As Dictionary(Of String, String()) = dlYahooGet(rows, "SymbolY")
        ' Download time in invariant yyyyMMdd HH:mm form. It is stored in Y_Updated and becomes
        ' LastUpdate when the answer has no readable trade date.
        Dim xNow As String = Now.ToString("yyyyMMdd HH:mm", CultureInfo.InvariantCulture)

        Using tx As SQLite.SQLiteTransaction = cnnO.BeginTransaction()
            For Each r As DataRow In rows
                Dim q As String() = Nothing
                ' dlYahooGet keys its answers by trimmed upper-case symbol, so the lookup uses the
                ' same form. A symbol missing from the answer leaves q Nothing, and dlNum then
                ' returns Nothing.
                quotes.TryGetValue(r("SymbolY").ToString.Trim.ToUpper, q)
                Dim price As Object = dlNum(q, 2)
                ' A missing, N/A or non-positive last trade sets status 3 only, so Price and
                ' LastPrice keep their old values.
                If price Is Nothing OrElse price <= 0 Then
                    dlExec(tx, "Update tblSecurity set PriceStatus=3 where SID=@p0", r("SID"))
                    Continue For
                End If
                Dim chg As Object = dlNum(q, 5), prev As Object = dlNum(q, 10), chgP As String = Nothing
                ' The percent change needs both values and a non-zero previous close. For example,
                ' change 0.5 and previous close 20 give 0.5/20*100 = 2.5, formatted "+2.50%". The
                ' format sections produce a leading "+" for positive values and "-" for negative
                ' ones.
                If chg IsNot Nothing AndAlso prev IsNot Nothing AndAlso CDbl(prev) <> 0 Then
                    chgP = (CDbl(chg) / CDbl(prev) * 100).ToString("+0.00;-0.00;0.00", CultureInfo.InvariantCulture) & "%"
                End If
                Dim tradeDate As String = dlYahooDate(dlText(q, 3))
                Dim lastUpd As String = xNow
                ' A parsed trade date gives LastUpdate as yyyyMMdd plus the raw t1 time text.
                ' Otherwise the download time is used.
                If tradeDate IsNot Nothing Then lastUpd = (tradeDate & " " & dlText(q, 4)).Trim
                ' SQL SET expressions read the row's values from before the update. So LastPrice
                ' takes the old Price, and the case compares the new price against the old one (1
                ' up, 2 down, 0 same). coalesce keeps the stored description when the answer has
                ' no name. The Y_ columns keep the raw answer text.
                dlExec(tx, "Update tblSecurity set LastPrice=Price,Price=@p0," & _
                    "PriceStatus=case when @p0>Price then 1 when @p0<Price then 2 else 0 end," & _
                    "LastUpdate=@p1,LastUpdateSrc=@p2,DescriptionY=coalesce(@p3,DescriptionY),Y_Price=@p4," & _
                    "Y_Change=@p5,Y_ChangeP=@p6,Y_Open=@p7,Y_TodaysHigh=@p8,Y_TodaysLow=@p9,Y_Volume=@p10," & _
                    "Y_PrevClose=@p11,Y_LastTrade=@p12,Y_Updated=@p13 where SID=@p14", _
                    price, lastUpd, "Yahoo Finance", dlLeft(dlText(q, 1), 50), dlText(q, 2), _
                    dlText(q, 5), chgP, dlText(q, 6), dlText(q, 7), dlText(q, 8), dlText(q, 9), _
                    dlText(q, 10), dlLeft((dlText(q, 3) & " " & dlText(q, 4)).Trim, 50), xNow, r("SID"))
            Next
            ' Nothing is committed until every row is written. If an exception occurs first, the
            ' transaction is disposed uncommitted and rolled back.
            tx.Commit()
        End Using

        dlStatus("Last update from Yahoo Finance : " & Today.ToShortDateString & " " & Now.ToLongTimeString)
        ' The security engines call MsgControl after updating; the rate engines do not.
        Business.MsgControl()
    End Sub

    Public Sub xYahooFinanceXR(ByVal syms As String)
        dlStatus("Downloading...")
        Dim srcID As Integer = dlSourceID("Yahoo Finance")
        ' XRID 1 is excluded from the selection, so that row is never refreshed here.
        Dim rows As List(Of DataRow) = dlPick(Sw.ExecSqlDT("Select XRID,SymbolY,lnkSourceID,Y_PriceFactor,Y_Inverse " & _
                "from tblXRate where XRID<>1 and SymbolY is not null and SymbolY<>''"), "SymbolY", srcID, syms)
        Dim quotes As Dictionary(Of String, String()) = dlYahooGet(rows, "SymbolY")
        Dim xNow As String = Now.ToString("yyyyMMdd HH:mm", CultureInfo.InvariantCulture)

        Using tx As SQLite.SQLiteTransaction = cnnO.BeginTransaction()
            For Each r As DataRow In rows
                Dim q As String() = Nothing
                quotes.TryGetValue(r("SymbolY").ToString.Trim.ToUpper, q)
                Dim price As Object = dlNum(q, 2)
                If price Is Nothing OrElse price <= 0 Then
                    dlExec(tx, "Update tblXRate set PriceStatus=3 where XRID=@p0", r("XRID"))
                    Continue For
                End If
                Dim tradeDate As String = dlYahooDate(dlText(q, 3))
                Dim lastUpd As String = xNow
                If tradeDate IsNot Nothing Then lastUpd = (tradeDate & " " & dlText(q, 4)).Trim
                ' The quote is scaled by the row's factor before storage. For example, quote 150
                ' with factor 0.01 gives PriceS 1.5, and with Y_Inverse set XRUSD becomes 1/1.5 ≈
                ' 0.6667. Y_Close keeps the unscaled quote. The source columns start at @p5
                ' because dlRateUpdate fills @p0 to @p4.
                dlRateUpdate(tx, r("XRID"), price * dlFactor(r("Y_PriceFactor")), dlBool(r("Y_Inverse")), lastUpd, "Yahoo Finance", _
                    "Y_Date=@p5,Y_Open=@p6,Y_High=@p7,Y_Low=@p8,Y_Close=@p9", _
                    tradeDate, dlNum(q, 6), dlNum(q, 7), dlNum(q, 8), price)
            Next
            tx.Commit()
        End Using

        dlStatus("Last update from Yahoo Finance : " & Today.ToShortDateString & " " & Now.ToLongTimeString)
    End Sub

    Public Sub xMetastock(ByVal a As String, ByVal dateText As String, ByVal syms As String)
        dlStatus("Downloading...")
        ' dlParseDate can throw for unreadable text, and that happens before any folder is read or
        ' row written.
        Dim upTo As Integer = dlParseDate(dateText)
        Dim srcID As Integer = dlSourceID("MetaStock")
        Dim rows As List(Of DataRow) = dlPick(Sw.ExecSqlDT("Select SID,SymbolM,lnkSourceID,Location,MS_ForVal from tblSecurity " & _
                "where FixPrice=0 and SymbolM is not null and SymbolM<>''"), "SymbolM", srcID, syms)
        ' The result is keyed by the DataRow objects themselves, so two rows with the same symbol
        ' each get their own entry.
        Dim found As Dictionary(Of DataRow, dlMsQuote) = dlMsRead(rows, "SymbolM", "Location", upTo)
        ' The price-field names are read once, outside the transaction, and reused for every row.
        Dim fields As Dictionary(Of Integer, String) = dlPriceFields()

        Using tx As SQLite.SQLiteTransaction = cnnO.BeginTransaction()
            For Each r As DataRow In rows
                ' A row is absent from found when its folder is empty or unknown, its symbol is
                ' not in the folder, or no record qualifies for the date. Such rows get status 3.
                If Not found.ContainsKey(r) Then
                    dlExec(tx, "Update tblSecurity set PriceStatus=3 where SID=@p0", r("SID"))
                    Continue For
                End If
                Dim m As dlMsQuote = found(r)
                Dim rec As MSFL.MSFLPriceRecord = m.Rec
                ' The stored Price is the record field chosen by MS_ForVal. Both LastUpdate and
                ' MS_Date receive the record's integer yyyyMMdd date as text.
                dlExec(tx, "Update tblSecurity set LastPrice=Price,Price=@p0," & _
                    "PriceStatus=case when @p0>Price then 1 when @p0<Price then 2 else 0 end," & _
                    "LastUpdate=@p1,LastUpdateSrc=@p2,DescriptionM=coalesce(@p3,DescriptionM),MS_Date=@p4," & _
                    "MS_Open=@p5,MS_High=@p6,MS_Low=@p7,MS_Close=@p8,MS_Volume=@p9,MS_Periodicity=@p10 where SID=@p11", _
                    dlPriceField(rec, r("MS_ForVal"), fields), rec.lDate.ToString, "MetaStock", dlLeft(m.Name, 50), rec.lDate.ToString, _
                    dlSng(rec.fOpen), dlSng(rec.fHigh), dlSng(rec.fLow), dlSng(rec.fClose), dlSng(rec.fVolume), _
                    m.Periodicity, r("SID"))
            Next
            tx.Commit()
        End Using

        ' The status shows the date text as entered; empty text means the latest records were
        ' used.
        dlStatus("Last update from MetaStock : " & dateText & " EOD")
        Business.MsgControl()
    End Sub

    ''' <summary>
    ''' The parameter order here is syms and then dateText, the reverse of xMetastock.
    ''' </summary>
    Public Sub xMetastockXR(ByVal syms As String, ByVal dateText As String)
        dlStatus("Downloading...")
        Dim upTo As Integer = dlParseDate(dateText)
        Dim srcID As Integer = dlSourceID("MetaStock")
        ' Rate rows take their folder from MS_Location, while securities use Location.
        Dim rows As List(Of DataRow) = dlPick(Sw.ExecSqlDT("Select XRID,SymbolM,lnkSourceID,MS_Location,MS_ForVal," & _
                "MS_PriceFactor,MS_Inverse from tblXRate where XRID<>1 and SymbolM is not null and SymbolM<>''"), _
                "SymbolM", srcID, syms)
        Dim found As Dictionary(Of DataRow, dlMsQuote) = dlMsRead(rows, "SymbolM", "MS_Location", upTo)
        Dim fields As Dictionary(Of Integer, String) = dlPriceFields()

        Using tx As SQLite.SQLiteTransaction = cnnO.BeginTransaction()
            For Each r As DataRow In rows
                If Not found.ContainsKey(r) Then
                    dlExec(tx, "Update tblXRate set PriceStatus=3 where XRID=@p0", r("XRID"))
                    Continue For
                End If
                Dim rec As MSFL.MSFLPriceRecord = found(r).Rec
                Dim price As Double = dlPriceField(rec, r("MS_ForVal"), fields)
                ' A zero or negative value is treated as not found. This also keeps dlRateUpdate
                ' from computing 1/0 for inverse rates.
                If price <= 0 Then
                    dlExec(tx, "Update tblXRate set PriceStatus=3 where XRID=@p0", r("XRID"))
                    Continue For
                End If
                ' LastUpdate is the record's date rather than the download time. MS_Close keeps
                ' the unscaled close while PriceS gets the factor.
                dlRateUpdate(tx, r("XRID"), price * dlFactor(r("MS_PriceFactor")), dlBool(r("MS_Inverse")), rec.lDate.ToString, "MetaStock", _
                    "MS_Date=@p5,MS_Open=@p6,MS_High=@p7,MS_Low=@p8,MS_Close=@p9,MS_Periodicity=@p10", _
                    rec.lDate.ToString, dlSng(rec.fOpen), dlSng(rec.fHigh), dlSng(rec.fLow), dlSng(rec.fClose), found(r).Periodicity)
            Next
            tx.Commit()
        End Using

        dlStatus("Last update from MetaStock : " & dateText & " EOD")
    End Sub

#Region "download helpers"

    ''' <summary>One MetaStock record found for a symbol, with the security's name and periodicity.</summary>
    Private Class dlMsQuote
        Public Name As String
        Public Periodicity As String
        Public Rec As MSFL.MSFLPriceRecord
    End Class

    Private Sub dlStatus(ByVal text As String)
        ' The caption is forced visible so the first "Downloading..." shows even when the item was
        ' hidden.
        bsiDownload.Caption = text
        bsiDownload.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
    End Sub

    ''' <summary>
    ''' Writes a rate: PriceS is the quote as the source gives it (times the source's price
    ''' factor), XRUSD the USD value, 1/PriceS when the rate is quoted inversely (as fXRateE's
    ''' UpdatePriceS reads them back). Source columns follow in cols as @p5.. with srcValues.
    ''' </summary>
    Private Sub dlRateUpdate(ByVal tx As SQLite.SQLiteTransaction, ByVal xrid As Object, ByVal priceS As Double, ByVal inverse As Boolean, _
            ByVal lastUpd As String, ByVal src As String, ByVal cols As String, ByVal ParamArray srcValues() As Object)
        ' XRUSD equals PriceS unless the rate is inverse. For example, PriceS 4 with inverse set
        ' stores XRUSD 0.25.
        Dim xrusd As Double = priceS
        If inverse Then xrusd = 1 / priceS
        ' The order of this list fixes the parameter numbers: xrusd is @p0, priceS @p1, lastUpd
        ' @p2, src @p3 and xrid @p4. srcValues then continue from @p5 to match the placeholders in
        ' cols.
        Dim values As New List(Of Object)({xrusd, priceS, lastUpd, src, xrid})
        values.AddRange(srcValues)
        ' The status compares the new XRUSD with the row's old XRUSD, since SET expressions see
        ' values from before the update.
        dlExec(tx, "Update tblXRate set XRUSD=@p0,PriceS=@p1," & _
            "PriceStatus=case when @p0>XRUSD then 1 when @p0<XRUSD then 2 else 0 end," & _
            "LastUpdate=@p2,LastUpdateSrc=@p3," & cols & " where XRID=@p4", values.ToArray)
    End Sub

    ''' <summary>Runs one statement inside tx; values become @p0, @p1, ... (Nothing = NULL).</summary>
    Private Sub dlExec(ByVal tx As SQLite.SQLiteTransaction, ByVal sql As String, ByVal ParamArray values() As Object)
        Using cmd As SQLite.SQLiteCommand = SwCmd(sql, values)
            ' Attaching tx makes the statement commit or roll back together with the rest of the
            ' run.
            cmd.Transaction = tx
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Function dlSourceID(ByVal name As String) As Integer
        ' The source is looked up by exact name; dlPick then compares each row's lnkSourceID with
        ' the returned ID.
        Using cmd As SQLite.SQLiteCommand = SwCmd("Select SourceID from tblSource where SourceName=@p0", name)
            Return Sw.cIntX(cmd.ExecuteScalar())
        End Using
    End Function

    ''' <summary>
    ''' Rows to update: those of the given source or Multiple and, when syms is not empty, whose
    ''' symbol is in syms ('A','B' or [A][B]).
    ''' </summary>
    Private Function dlPick(ByVal dt As DataTable, ByVal symCol As String, ByVal srcID As Integer, ByVal syms As String) As List(Of DataRow)
        Dim res As New List(Of DataRow)
        ' A null table yields an empty list, so the engine writes nothing.
        If dt Is Nothing Then Return res
        Dim wanted As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        syms = If(syms, "").Trim
        ' "[A][B]" loses its first and last characters, giving "A][B", which splits on "][" into A
        ' and B. A non-empty syms in neither form leaves wanted empty, so no row passes the filter
        ' below.
        If syms.StartsWith("[") Then
            wanted.UnionWith(syms.Substring(1, syms.Length - 2).Split(New String() {"]["}, StringSplitOptions.None))
        ElseIf syms.StartsWith("'") Then
            wanted.UnionWith(syms.Substring(1, syms.Length - 2).Split(New String() {"','"}, StringSplitOptions.None))
        End If
        For Each r As DataRow In dt.Rows
            Dim s As Integer = Sw.cIntX(r("lnkSourceID"))
            ' An empty syms takes every row of the source. Otherwise the trimmed symbol must be in
            ' wanted, compared case-insensitively.
            If (s = srcID Or s = dlMultiple) AndAlso (syms.Equals("") OrElse wanted.Contains(r(symCol).ToString.Trim)) Then res.Add(r)
        Next
        Return res
    End Function

    ''' <summary>
    ''' Asks the quote service for the symbols of rows (100 a request) and returns the answer
    ''' lines by upper-case symbol. Network errors go to the caller.
    ''' </summary>
    Private Function dlYahooGet(ByVal rows As List(Of DataRow), ByVal symCol As String) As Dictionary(Of String, String())
        Dim res As New Dictionary(Of String, String())
        ' Symbols are upper-cased and de-duplicated, so rows sharing a symbol cause only one
        ' request entry.
        Dim syms As List(Of String) = rows.Select(Function(r) r(symCol).ToString.Trim.ToUpper).Distinct.ToList
        ' Batches of 100 symbols: for example, 250 symbols give requests of 100, 100 and 50,
        ' starting at 0, 100 and 200.
        For first As Integer = 0 To syms.Count - 1 Step 100
            Dim part As List(Of String) = syms.Skip(first).Take(100).ToList
            Dim url As String = dlYahooUrl & String.Join("+", part.Select(Function(s) Uri.EscapeDataString(s))) & "&f=" & dlYahooFields
            Dim req As HttpWebRequest = CType(WebRequest.Create(url), HttpWebRequest)
            ' A Nothing proxy makes the request connect directly, without the system proxy.
            req.Proxy = Nothing
            req.UserAgent = "Mozilla/4.0 (compatible; MSIE 6.0; Windows NT 5.2; .NET CLR 1.0.3705;)"
            ' The timeout is 30000 ms (30 seconds). A timeout throws, which aborts the whole run
            ' before any write.
            req.Timeout = 30000
            Dim answer As String
            Using resp As WebResponse = req.GetResponse(), sr As New StreamReader(resp.GetResponseStream())
                answer = sr.ReadToEnd
            End Using
            Dim i As Integer = 0
            ' Splitting on LF and trimming a trailing CR handles both LF and CRLF answers.
            For Each line As String In answer.Split(ControlChars.Lf)
                line = line.TrimEnd(ControlChars.Cr)
                If line.Trim.Equals("") Then Continue For
                Dim f As String() = dlCsv(line)
                Dim s As String = f(0).Trim.ToUpper
                ' When an answer line has an empty symbol field, it is matched to the requested
                ' symbol at the same position. i counts only non-blank lines.
                If s.Equals("") AndAlso i < part.Count Then s = part(i)
                ' A later line with the same symbol overwrites an earlier one.
                res(s) = f
                i += 1
            Next
        Next
        Return res
    End Function

    ''' <summary>Splits one CSV line; quoted fields may hold commas and doubled quotes.</summary>
    Private Function dlCsv(ByVal line As String) As String()
        ' Surrounding quotes are dropped. For example, "ABC, Inc",12.5 gives ABC, Inc and 12.5,
        ' and "a""b" gives a"b.
        Dim res As New List(Of String)
        Dim cur As New System.Text.StringBuilder
        Dim quoted As Boolean = False
        For i As Integer = 0 To line.Length - 1
            Dim c As Char = line(i)
            If quoted Then
                If c = """"c Then
                    If i + 1 < line.Length AndAlso line(i + 1) = """"c Then
                        ' A doubled quote inside a quoted field adds one quote character and skips
                        ' the second.
                        cur.Append(c) : i += 1
                    Else
                        quoted = False
                    End If
                Else
                    cur.Append(c)
                End If
            ElseIf c = """"c Then
                quoted = True
            ElseIf c = ","c Then
                ' Setting Length to 0 empties the builder for the next field.
                res.Add(cur.ToString) : cur.Length = 0
            Else
                cur.Append(c)
            End If
        Next
        ' The last field is added after the loop, so "a," gives two fields and an empty line gives
        ' one empty field.
        res.Add(cur.ToString)
        Return res.ToArray
    End Function

    ''' <summary>Field i of an answer line as text, Nothing when missing, empty or N/A.</summary>
    Private Function dlText(ByVal q As String(), ByVal i As Integer) As String
        ' An index past the end of a short line returns Nothing instead of throwing.
        If q Is Nothing OrElse i >= q.Length Then Return Nothing
        Dim s As String = q(i).Trim
        If s.Equals("") OrElse s.Equals("N/A", StringComparison.OrdinalIgnoreCase) Then Return Nothing
        Return s
    End Function

    Private Function dlNum(ByVal q As String(), ByVal i As Integer) As Object
        Dim d As Double
        Dim s As String = dlText(q, i)
        ' "%" is removed so "+1.25%" parses to 1.25. The invariant culture fixes "." as the
        ' decimal point whatever the Windows settings. The result is a boxed Double or Nothing.
        If s IsNot Nothing AndAlso Double.TryParse(s.Replace("%", ""), NumberStyles.Float, CultureInfo.InvariantCulture, d) Then Return d
        Return Nothing
    End Function

    ''' <summary>Yahoo's M/d/yyyy date as yyyyMMdd (the form SwFormatDate reads), Nothing if absent.</summary>
    Private Function dlYahooDate(ByVal s As String) As String
        Dim d As Date
        ' "M/d/yyyy" accepts one- or two-digit months and days.
        If s IsNot Nothing AndAlso Date.TryParseExact(s, "M/d/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then
            Return d.ToString("yyyyMMdd", CultureInfo.InvariantCulture)
        End If
        Return Nothing
    End Function

    Private Function dlLeft(ByVal s As String, ByVal n As Integer) As String
        ' Nothing passes through and is written as NULL, which the coalesce in the updates turns
        ' back into the stored value.
        If s Is Nothing OrElse s.Length <= n Then Return s
        Return s.Substring(0, n)
    End Function

    Private Function dlBool(ByVal o As Object) As Boolean
        If o Is Nothing OrElse o Is DBNull.Value Then Return False
        If TypeOf o Is Boolean Then Return CBool(o)
        Dim s As String = o.ToString.Trim
        ' "True" in any case, or any non-zero number, gives True. "False", "0" and non-numeric
        ' text give False.
        Return s.Equals("True", StringComparison.OrdinalIgnoreCase) OrElse (IsNumeric(s) AndAlso Val(s) <> 0)
    End Function

    ''' <summary>A rate source's price factor; empty or 0 counts as 1.</summary>
    Private Function dlFactor(ByVal o As Object) As Double
        Dim f As Double = Sw.cDecX(o)
        ' Treating 0 as 1 means a missing factor can never turn the price into 0.
        If f = 0 Then Return 1
        Return f
    End Function

    ''' <summary>A Single from MSFL as the Double it reads as (12.34 rather than 12.3400001).</summary>
    Private Function dlSng(ByVal x As Single) As Double
        ' Converting through Decimal rounds to the Single's significant digits before widening to
        ' Double.
        Return CDbl(CDec(x))
    End Function

    ''' <summary>tblPriceField names by ID, lower case (read before the updates start).</summary>
    Private Function dlPriceFields() As Dictionary(Of Integer, String)
        Dim res As New Dictionary(Of Integer, String)
        Dim t As DataTable = Sw.ExecSqlDT("Select ID,PF from tblPriceField")
        If t IsNot Nothing Then
            For Each r As DataRow In t.Rows
                ' Names are lower-cased so dlPriceField's substring tests work whatever case is
                ' stored.
                res(Sw.cIntX(r(0))) = Sw.cStrX(r(1)).ToLower
            Next
        End If
        Return res
    End Function

    ''' <summary>The record's value named by MS_ForVal (tblPriceField: open, high, low, close, volume).</summary>
    Private Function dlPriceField(ByVal rec As MSFL.MSFLPriceRecord, ByVal forVal As Object, ByVal fields As Dictionary(Of Integer, String)) As Double
        Dim pf As String = ""
        ' An unknown ID leaves pf Nothing, which the next line turns into "", so the close is
        ' used.
        fields.TryGetValue(Sw.cIntX(forVal), pf)
        pf = If(pf, "")
        ' The first matching substring wins, and text matching none of them falls back to the
        ' close.
        If pf.Contains("open") Then Return dlSng(rec.fOpen)
        If pf.Contains("high") Then Return dlSng(rec.fHigh)
        If pf.Contains("low") Then Return dlSng(rec.fLow)
        If pf.Contains("vol") Then Return dlSng(rec.fVolume)
        Return dlSng(rec.fClose)
    End Function

    ''' <summary>
    ''' The DateEdit text in the sysPref date format (as the forms' TDate_Format builds it) as
    ''' yyyyMMdd; empty text gives 0, which means the latest record.
    ''' </summary>
    Private Function dlParseDate(ByVal dateText As String) As Integer
        dateText = If(dateText, "").Trim
        If dateText.Equals("") Then Return 0
        ' These defaults (month-day-year, separated digits, ".", four-digit year) apply when
        ' sysPref has no row or an empty column.
        Dim ord As String = "MM DD YY", raw As String = "XX/XX/XX", sep As String = ".", yr As String = "4 Digit"
        Dim t As DataTable = Sw.ExecSqlDT("Select F_DateOrder,F_DateFormat,F_DateSeparator,F_YearFormat from sysPref")
        If t IsNot Nothing AndAlso t.Rows.Count > 0 Then
            If Not Sw.cStrX(t.Rows(0)(0)).Equals("") Then ord = t.Rows(0)(0)
            If Not Sw.cStrX(t.Rows(0)(1)).Equals("") Then raw = t.Rows(0)(1)
            If Not Sw.cStrX(t.Rows(0)(2)).Equals("") Then sep = t.Rows(0)(2)
            If Not Sw.cStrX(t.Rows(0)(3)).Equals("") Then yr = t.Rows(0)(3)
        End If
        ' In a .NET custom format "/" stands for the culture's date separator, so it is escaped to
        ' mean a literal slash.
        If sep.Equals("/") Then sep = "\/"
        Dim y As String = If(yr = "4 Digit", "yyyy", "yy")
        Dim fmt As String
        Select Case ord
            Case "DD MM YY" : fmt = "dd MM " & y
            Case "YY MM DD" : fmt = y & " MM dd"
            Case "DD MMM YY" : fmt = "dd MMM " & y
            Case Else : fmt = "MM dd " & y
        End Select
        ' With "XX/XX/XX" the spaces become the separator: for example, "DD MM YY" with "-" and
        ' four digits gives "dd-MM-yyyy". With "XXXXXX" they are removed ("ddMMyyyy"). Any other
        ' format keeps the spaces.
        If raw = "XX/XX/XX" Then fmt = fmt.Replace(" ", sep)
        If raw = "XXXXXX" Then fmt = fmt.Replace(" ", "")
        Dim d As Date
        ' If the exact format fails, a general parse in the current culture is tried. Day 7 of
        ' month 3 yields the year followed by 0307.
        If Date.TryParseExact(dateText, fmt, CultureInfo.CurrentCulture, DateTimeStyles.None, d) OrElse Date.TryParse(dateText, d) Then
            Return d.Year * 10000 + d.Month * 100 + d.Day
        End If
        Throw New ArgumentException("Invalid MetaStock date: " & dateText)
    End Function

    ''' <summary>
    ''' Reads every needed MetaStock folder once (the row's folder, else sysPref FileLocation, else
    ''' getMSTKpath) the way Business.M_SymbolInDirControl and fXRateE.btnCheck_Click do, and
    ''' returns for each row the record of its symbol dated upTo or the last one before it
    ''' (upTo 0: the latest). Rows whose folder or symbol is missing are left out.
    ''' </summary>
    Private Function dlMsRead(ByVal rows As List(Of DataRow), ByVal symCol As String, ByVal locCol As String, _
            ByVal upTo As Integer) As Dictionary(Of DataRow, dlMsQuote)
        Dim res As New Dictionary(Of DataRow, dlMsQuote)
        ' The default folder is sysPref's FileLocation, falling back to getMSTKpath when that is
        ' empty.
        Dim defDir As String = Sw.cStrX(Sw.ExecSqlScalar("Select FileLocation from sysPref where PrefID=1")).Trim
        If defDir.Equals("") Then defDir = Sw.cStrX(Business.getMSTKpath()).Trim
        ' Rows are grouped by folder so each folder is opened and scanned only once.
        Dim byDir As New Dictionary(Of String, List(Of DataRow))
        For Each r As DataRow In rows
            Dim d As String = Sw.cStrX(r(locCol)).Trim
            If d.Equals("") Then d = defDir
            ' Rows with no folder at all are left out of the result, and the callers mark them
            ' with status 3.
            If d.Equals("") Then Continue For
            If Not byDir.ContainsKey(d) Then byDir(d) = New List(Of DataRow)
            byDir(d).Add(r)
        Next

        For Each kv As KeyValuePair(Of String, List(Of DataRow)) In byDir
            Dim wanted As New HashSet(Of String)(kv.Value.Select(Function(r) r(symCol).ToString.Trim), StringComparer.OrdinalIgnoreCase)
            Dim got As New Dictionary(Of String, dlMsQuote)(StringComparer.OrdinalIgnoreCase)
            ' The library is initialized for each folder and shut down after it, so each folder's
            ' scan starts fresh.
            Dim ret As Integer = MSFL.MSFL1_Initialize("PFM", "A", 9100)
            Dim hDir As Byte = 0
            ret = MSFL.MSFL1_OpenDirectory(kv.Key, hDir, 4)
            ' A return of 1 skips the scan, but the close and shutdown below still run.
            If ret <> 1 Then
                Dim info As New MSFL.MSFLSecurityInfo
                info.dwTotalSize = &H94
                ret = MSFL.MSFL1_GetFirstSecurityInfo(hDir, info)
                ' The scan continues while the call returns 0 or 6; any other code ends it.
                While ret = 0 Or ret = 6
                    ' Library strings are padded with NUL characters, so both NULs and spaces are
                    ' trimmed before matching.
                    Dim sym As String = If(info.szSymbol, "").Trim(ControlChars.NullChar, " "c)
                    ret = MSFL.MSFL1_LockSecurity(info.hSecurity, 16)
                    Dim n As UShort = 1
                    ret = MSFL.MSFL1_GetDataRecordCount(info.hSecurity, n)
                    ' Only the first security with a wanted symbol in a folder is read; later
                    ' duplicates are skipped by the got check.
                    If n > 0 AndAlso wanted.Contains(sym) AndAlso Not got.ContainsKey(sym) Then
                        ret = MSFL.MSFL1_SeekBeginData(info.hSecurity)
                        Dim recs() As MSFL.MSFLPriceRecord
                        ' ReDim gives n+1 slots; the loop below bounds itself by n.
                        ReDim recs(n)
                        Dim fromDate As New MSFL.DateTime
                        ret = MSFL.MSFL2_ReadMultipleRecs(info.hSecurity, recs, fromDate, n, 3)
                        ' Walking backwards takes the last record, in array order, whose date is
                        ' positive and not after upTo. With upTo 0 that is simply the last dated
                        ' record.
                        For i As Integer = Math.Min(CInt(n), recs.Length) - 1 To 0 Step -1
                            If recs(i).lDate > 0 AndAlso (upTo = 0 OrElse recs(i).lDate <= upTo) Then
                                got(sym) = New dlMsQuote With {.Name = If(info.szName, "").Trim(ControlChars.NullChar, " "c), _
                                    .Periodicity = info.cPeriodicity.ToString.Trim(ControlChars.NullChar), .Rec = recs(i)}
                                Exit For
                            End If
                        Next
                    End If
                    ' Each security is unlocked whether or not its records were read, before
                    ' moving to the next.
                    ret = MSFL.MSFL1_UnlockSecurity(info.hSecurity)
                    ret = MSFL.MSFL1_GetNextSecurityInfo(info.hSecurity, info)
                End While
            End If
            ret = MSFL.MSFL1_CloseDirectory(hDir)
            ret = MSFL.MSFL1_Shutdown()

            For Each r As DataRow In kv.Value
                Dim m As dlMsQuote = Nothing
                ' Rows sharing a symbol in the same folder share one dlMsQuote.
                If got.TryGetValue(r(symCol).ToString.Trim, m) Then res(r) = m
            Next
        Next
        Return res
    End Function

#End Region

End Class
