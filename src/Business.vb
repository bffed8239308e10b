' Business helpers covering security-data lookups through the MSFL library, price alerts and
' message popups, licensing and trial checks, registry-backed settings and small string utilities.
' M_SymbolInDirControl writes its results into the module-level xSymbolDescription and
' xSymbolLastPrice rather than returning them. FirstSetupControl copies the stored auto-update
' preferences into the AU_ fields through SetAU. MsgControl runs AlertControl first, so alerts
' that have just fired are already in tblMessage before unread messages are shown.
' isProductEvaluation and Registration both take today's date from AppleToday, so they depend on a
' working network download.
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.Net
Imports System.IO
Imports MSFLHelper

Public Module Business
    Public QUAMENO_isDemo As Boolean = True
    Public QUAMENO_isLight As Boolean = False


    Public xSymbolDescription As String = ""
    ''' <summary>
    ''' Close of the last record read for the symbol matched by M_SymbolInDirControl; it keeps its
    ''' previous value when no symbol matches.
    ''' </summary>
    Public xSymbolLastPrice As Single = 0.0!

    Public xSelPF As Int64 = 0

    Public xAppTitle As String = "Visual Money Manager (Lite)"
    Public xRecalculationType As Int32 = 1
    Public xMinuteFactor As Int64 = 1000


    Public xMS_Date As String = ""

    Public xQUAMENO_Registered As Boolean = False
    Public xQUAMENO_Trial As Boolean = False

    Public QUAMENO_Agree As Boolean = False


    ''' <summary>
    ''' The AU_ values hold defaults until FirstSetupControl overwrites them from sysPref through
    ''' SetAU.
    ''' </summary>
    Public AU_Type As Int32 = 2
    Public AU_Open As String = ""
    Public AU_Close As String = ""

    Public AU_Time As Int64 = 15
    Public AU_TimeU As Int64 = 5
    Public AU_DisOW As Boolean = True
    ''' <summary>
    ''' Copies the six arguments into the AU_ fields in parameter order; no value is returned, so
    ''' callers use it only for this side effect.
    ''' </summary>
    Public Function SetAU(ByVal x1 As Int32, ByVal x2 As String, ByVal x3 As String, ByVal x4 As Int64, ByVal x5 As Int64, ByVal x6 As Boolean)
        AU_Type = x1
        AU_Open = x2
        AU_Close = x3
        AU_Time = x4
        AU_TimeU = x5
        AU_DisOW = x6
    End Function

    ''' <summary>
    ''' Scans the securities of a data directory and returns True at the first one whose symbol
    ''' equals xSymbol as given or in upper case, so "abc" finds "ABC" but "ABC" does not find
    ''' "abc". With no match the result stays at the Boolean default, False.
    ''' </summary>
    Public Function M_SymbolInDirControl(ByVal xSymbol As String, ByVal MsPath As String) As Boolean

        Dim tx As SQLite.SQLiteTransaction
        tx = cnnO.BeginTransaction()

        Dim mResult As Integer
        ' Initialize comes before OpenDirectory, and Shutdown at the end pairs with it.
        mResult = MSFL.MSFL1_Initialize("PFM", "A", 9100)

        Dim hDirHandle As Byte
        hDirHandle = 0

        mResult = MSFL.MSFL1_OpenDirectory(MsPath, hDirHandle, 4)



        Dim xSecInfo As MSFL.MSFLSecurityInfo
        Dim xPriceRecord() As MSFL.MSFLPriceRecord
        Dim xRecordCount As UShort

        xSecInfo = New MSFL.MSFLSecurityInfo
        ' The size field is filled with the marshalled structure size before the structure is
        ' passed to the library.
        xSecInfo.dwTotalSize = Marshal.SizeOf(xSecInfo)

        mResult = MSFL.MSFL1_GetFirstSecurityInfo(hDirHandle, xSecInfo)

        ' Status codes 0 and 6 both keep the scan going; any other code ends it.
        Do While (mResult = 0) Or (mResult = 6)


            ReDim xPriceRecord(0)

            ' The buffer and count are reset to one record before each security is queried.
            xRecordCount = 1

            mResult = MSFL.MSFL1_LockSecurity(xSecInfo.hSecurity, 16)


            mResult = MSFL.MSFL1_GetDataRecordCount(xSecInfo.hSecurity, xRecordCount)

            If xRecordCount > 0 Then
                If xSecInfo.szSymbol.Equals(xSymbol) Or xSecInfo.szSymbol.Equals(xSymbol.ToUpper) Then
                    xSymbolDescription = xSecInfo.szName

                    Dim CostaDate As MSFL.DateTime
                    CostaDate = New MSFL.DateTime
                    ' ReDim takes an upper bound, so this gives xRecordCount + 1 slots; for 250
                    ' records that is indexes 0 to 250, and the close below comes from index 249.
                    ReDim xPriceRecord(xRecordCount)

                    mResult = MSFL.MSFL2_ReadMultipleRecs(xSecInfo.hSecurity, xPriceRecord, CostaDate, xRecordCount, 3)
                    xSymbolLastPrice = xPriceRecord(xRecordCount - 1).fClose
                    M_SymbolInDirControl = True
                    Exit Do
                End If
            End If

            mResult = MSFL.MSFL1_UnlockSecurity(xSecInfo.hSecurity)
            ' Moves on using the current security's handle; a non-continuing status from this call
            ' ends the loop.
            mResult = MSFL.MSFL1_GetNextSecurityInfo(xSecInfo.hSecurity, xSecInfo)
        Loop

        mResult = MSFL.MSFL1_CloseDirectory(hDirHandle)
        mResult = MSFL.MSFL1_Shutdown()


        tx.Commit()

    End Function
    
    ''' <summary>
    ''' Returns False only when OpenDirectory reports status 1; every other status counts as a
    ''' usable directory. The directory is closed and the library shut down in both cases.
    ''' </summary>
    Public Function M_Chkdir(ByVal xDir As String) As Boolean

        Dim mResult As Integer
        mResult = MSFL.MSFL1_Initialize("PFM", "A", 9100)

        Dim hDirHandle As Byte
        hDirHandle = 0

        mResult = MSFL.MSFL1_OpenDirectory(xDir, hDirHandle, 4)

        If mResult = 1 Then
            M_Chkdir = False
        Else
            M_Chkdir = True
        End If

        mResult = MSFL.MSFL1_CloseDirectory(hDirHandle)

        mResult = MSFL.MSFL1_Shutdown()

    End Function

    ''' <summary>
    ''' Builds a string of bracketed symbols such as "[ABC][XYZ]" for securities without a fixed
    ''' price whose source is one of the two sources looked up by name. When no rows match, it
    ''' returns "".
    ''' </summary>
    Public Function SecList() As String
        Dim xStr As String = ""
        Dim metastock As Integer = Dlookup("SourceID", "tblSource", "SourceName='MetaStock'")
        Dim Yahoo As Integer = Dlookup("SourceID", "tblSource", "SourceName='Yahoo Finance'")

        Dim sdt As DataTable

        sdt = ExecSqlDT("SELECT Symbol FROM tblSecurity WHERE FixPrice=0 and lnkSourceID in (" & Convert.ToString(Yahoo) & "," & Convert.ToString(metastock) & ")")

        For Each r As DataRow In sdt.Rows
            xStr = xStr & ("[" & r(0) & "]")
        Next
        sdt.Dispose()

        Return xStr
    End Function

    ''' <summary>
    ''' Shows at most five unread (MOk=0) messages as alert popups. A sixth row triggers a notice
    ''' and ends the pass.
    ''' </summary>
    Public Sub MsgControl()
        AlertControl()

        Dim xdt As DataTable
        xdt = ExecSqlDT("SELECT * from tblMessage where MOk=0")
        If xdt Is Nothing Then Exit Sub
        If xdt.Rows.Count = 0 Then Exit Sub

        Dim i As Integer = 0
        For Each r As DataRow In xdt.Rows
            If i >= 5 Then
                SwMsgI("You have more then 5 messages.Please check Message List Form")
                Exit Sub
            End If
            Try

                For Each x As DevExpress.XtraBars.Alerter.AlertForm In fMain.AlertControl1.AlertFormList
                    ' A message whose popup is already open is skipped by jumping past the
                    ' counter, so it does not count toward the five.
                    If x.Info.Caption = r("Msg") Then GoTo NextMessage
                Next
                ' MsgID goes along with the popup so the shown alert can be tied back to its
                ' message row.
                fMain.AlertControl1.Show(fMain.FindForm, r("Msg"), "", String.Empty, Nothing, r("MsgID"))
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
            ' A row that raised an error is still counted after its message box.
            i = i + 1
NextMessage:
        Next


    End Sub
    ''' <summary>
    ''' For each alert with action 1 or 4, checks whether the linked security meets the alert's
    ''' condition. When it does, the alert is recorded as a message, and any exception ends the pass
    ''' silently.
    ''' </summary>
    Public Sub AlertControl()

        Try
            Dim xdt As DataTable
            xdt = ExecSqlDT("SELECT * from tblSecurityAlert where XAction=1 or XAction=4")
            If xdt Is Nothing Then Exit Sub
            If xdt.Rows.Count = 0 Then Exit Sub


            For Each r As DataRow In xdt.Rows
                ' The condition is assembled as SQL text, with commas turned into dots so decimal
                ' commas read as numbers. For example, field Price, operator > and value 12,5 on
                ' SID 7 give "SID=7 and Price>12.5".
                If Dcount("*", "tblSecurity", "SID=" & r("lnkSID") & " and " & r("XField") & r("XOp") & r("XValue").ToString.Replace(",", ".")) > 0 Then
                    Dim xEv As String = "Alert : " & Dlookup("Symbol", "tblSecurity", "SID=" & r("lnkSID"))


                    ' The text becomes the symbol, the operator and the field's current value, for
                    ' example "Alert : ABC>13.1".
                    xEv = xEv & (r("XOp") & Dlookup(r("XField"), "tblSecurity", "SID=" & r("lnkSID")))
                    ' A message is inserted only if identical text does not exist yet, so repeated
                    ' passes add no duplicates. Action 4 stores MOk=1, so MsgControl never pops it
                    ' up; action 1 stores 0.
                    If Dcount("*", "tblMessage", "Msg='" & xEv.Replace("'", "''") & "'") = 0 Then ExecSql("Insert into tblMessage (Msg,MDate,MOk) values ('" & xEv.Replace("'", "''") & "','" & String.Format("{0:yyyy-MM-dd HH:mm}", Date.Now) & "'," & IIf(r("XAction") = 4, "1", "0") & ")")
                End If
            Next

            xdt.Dispose()


        Catch ex As Exception


        End Try
    End Sub

    ''' <summary>
    ''' Reads ProgramPath from a fixed key under the current-user hive and returns "" if the read
    ''' throws.
    ''' </summary>
    Public Function getMSTKpath() As String
        Dim xpath As String
        Dim _SetQUAMENO As New SwRegistry


        Try

            xpath = _SetQUAMENO.ValueGet(RegistryHive.CurrentUser, ".DEFAULT\Software\Equis\Common\10.1\File Paths", "ProgramPath")
        Catch ex As Exception
            Return ""
        End Try
        Return xpath
    End Function

    ''' <summary>
    ''' Any exception while reading the base currency from sysPref row 1 falls back to "USD".
    ''' </summary>
    Public Function BaseCurrency() As String
        Try
            Return ExecSqlScalar("Select XR_BaseCurSymbol from sysPref where PrefID=1").ToString
        Catch ex As Exception
            Return "USD"
        End Try
    End Function

    ''' <summary>
    ''' Returns the whole string when it is shorter than Length: SwLeft("abc", 5) gives "abc", and
    ''' SwLeft("abcdef", 2) gives "ab".
    ''' </summary>
    Public Function SwLeft(ByVal Value As String, ByVal Length As Integer) As String
        If Value.Length < Length Then
            Return Value
        Else
            Return Value.Substring(0, Length)
        End If
    End Function

    ''' <summary>
    ''' SwRight("abcdef", 2) gives "ef"; a string shorter than Length is returned unchanged.
    ''' </summary>
    Public Function SwRight(ByVal Value As String, ByVal Length As Integer) As String
        If Value.Length < Length Then
            Return Value
        Else
            Return Value.Substring(Value.Length - Length, Length)
        End If
    End Function

    ''' <summary>
    ''' Formats only the first eight characters with SwFormatDate and appends the rest unchanged.
    ''' Input shorter than eight characters, or any exception, returns x as given.
    ''' </summary>
    Public Function SwFormatDateTT(ByVal x As String) As String

        Try
            If x.Length >= 8 Then
                Dim y As String = SwLeft(x, 8)
                Return SwFormatDate(y) & SwRight(x, Len(x) - 8)
            Else
                Return x
            End If
        Catch ex As Exception
            Return x
        End Try

    End Function

    ''' <summary>
    ''' Returns True only when a request to a fixed public site answers with status 200; any
    ''' exception gives False.
    ''' </summary>
    Public Function GotInternet() As Boolean
        Dim xbool As Boolean = False
        Try

            Dim mhttp As HttpWebRequest = HttpWebRequest.Create("http://www.google.com")
            Dim response As HttpWebResponse = mhttp.GetResponse()
            mhttp.Abort()
            If response.StatusCode = HttpStatusCode.OK Then xbool = True
        Catch Ex As WebException
            Return False
        Catch ex As Exception
            Return False
        End Try

        Return xbool
    End Function

    ''' <summary>
    ''' The stored R2 key must equal MD5(MD5(MAC address + fixed salt) + second fixed salt), which
    ''' ties a key to the machine's MAC address. The second registry store is used only when the
    ''' first returns "".
    ''' </summary>
    Public Function isProductRegistered() As Boolean

        Try
            Dim regKey As String = GetRegValue("R2")

            If regKey.Equals("") Then
                regKey = GetRegValue2("R2")
                If regKey.Equals("") Then Return False
            End If

            Dim checkString As String = GetMACAddress() & "<LICENSE_SALT_1>"

            Dim md5Hash As String = md5_Donustur(checkString)
            md5Hash = md5Hash & "<LICENSE_SALT_2>"
            Dim md5Hash2 As String = md5_Donustur(md5Hash)

            If regKey.Equals(md5Hash2) Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' R1 holds the MD5 of a "dd.MM.yyyy" date followed by the MAC address. The loop recovers that
    ''' date by testing every day from a fixed start, 365 * 50 + 1 = 18251 candidates. The trial is
    ''' valid when fewer than 30 days have passed since that date.
    ''' </summary>
    Public Function isProductEvaluation(Optional ByVal IntConnection As Boolean = False) As Boolean

        Try
            Dim fdate As Date
            Dim fdate2 As Date
            Dim xdate As Date

            Dim regKey As String = GetRegValue("R1")

            If regKey.Equals("") Then
                regKey = GetRegValue2("R1")
                If regKey.Equals("") Then Return False
            End If

            Dim checkString As String
            Dim md5Hash As String
            Dim isRegisterDate As Boolean = False
            Dim iControl As Integer = 0

            For iControl = 0 To (365 * 50)

                fdate = DateSerial(2013, 1, 1)
                fdate = fdate.AddDays(iControl)

                checkString = "" & Format(fdate, "dd.MM.yyyy") & GetMACAddress()
                md5Hash = md5_Donustur(checkString)

                If md5Hash.Equals(regKey) Then
                    isRegisterDate = True
                    Exit For
                End If

            Next

            If isRegisterDate Then

                Dim xToday As String = AppleToday()
                ' Without a date, the Split below yields one element and sDates(2) throws, which
                ' is caught and also gives False.
                If IntConnection And xToday.Equals("") Then Return False

                Dim sDates() As String = xToday.Split("/")

                ' AppleToday's text is split on "/" and read as month, day, year, so "3/7/Y"
                ' becomes DateSerial(Y, 3, 7).
                fdate2 = DateSerial(CInt(sDates(2)), CInt(sDates(0)), CInt(sDates(1)))

                ' Day 29 after the registered date still passes; day 30 fails.
                If DateDiff(DateInterval.Day, fdate, fdate2) < 30 Then Return True

            End If

        Catch ex As Exception
            Return False
        End Try

        Return False

    End Function

    ''' <summary>
    ''' True only when R3 holds exactly "1", which is the value MakeLicenseAgree writes.
    ''' </summary>
    Public Function LicenseAgree() As Boolean

        Try

            Dim regKey As String = GetRegValue("R3")

            If regKey.Equals("") Then
                regKey = GetRegValue2("R3")
                If regKey.Equals("") Then Return False
            End If

            If regKey.Equals("1") Then Return True
            Return False

        Catch ex As Exception
            Return False
        End Try


    End Function

    ''' <summary>
    ''' Writes to the first registry store and falls back to the second; the result is True if
    ''' either write succeeds. MakeApplicationRegistered and ChangeRegistryDB follow the same
    ''' pattern for R2 and DB.
    ''' </summary>
    Public Function MakeLicenseAgree() As Boolean

        Try
            If Not SetRegValue("R3", "1") Then
                If Not SetRegValue2("R3", "1") Then
                    Return False
                Else
                    Return True
                End If
            Else
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try


    End Function

    Public Function MakeApplicationRegistered(ByVal xKey As String) As Boolean

        Try
            If Not SetRegValue("R2", xKey) Then
                If Not SetRegValue2("R2", xKey) Then
                    Return False
                Else
                    Return True
                End If
            Else
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try


    End Function

    Public Function ChangeRegistryDB(ByVal xKey As String) As Boolean

        Try
            If Not SetRegValue("DB", xKey) Then
                If Not SetRegValue2("DB", xKey) Then
                    Return False
                Else
                    Return True
                End If
            Else
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try


    End Function

    ''' <summary>
    ''' When FirstSetup is set, the six AU columns are passed to SetAU in the order of its
    ''' parameters. Otherwise the preferences dialog opens in first-setup mode and True is returned
    ''' without loading the AU_ fields. A missing row, or any exception such as Boolean.Parse
    ''' rejecting the stored value, gives False.
    ''' </summary>
    Public Function FirstSetupControl() As Boolean


        Try
            Dim xSql As String
            Dim xDt As DataTable

            xSql = "Select FirstSetup,AU_Type, AU_Open, AU_Close, AU_Time, AU_TimeU, AU_DisOW FROM sysPref where PrefID=1"

            xDt = ExecSqlDT(xSql)

            If xDt IsNot Nothing Then
                If xDt.Rows.Count > 0 Then

                    If Boolean.Parse(xDt(0)(0)) Then

                        SetAU(xDt(0)(1), xDt(0)(2), xDt(0)(3), xDt(0)(4), xDt(0)(5), xDt(0)(6))
                        Return True
                    Else
                        SwMsgI("Please setup your preferences first")
                        Dim xfrm As New fPreferences
                        xfrm.pFS = True
                        xfrm.ShowDialog()
                        Return True
                    End If

                End If
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try


    End Function

    ''' <summary>
    ''' A set Registered flag returns True immediately. Otherwise the stored LicenseDate must lie
    ''' after today's downloaded date: a date five days ahead gives DateDiff 5 and True, while today
    ''' or earlier gives False. An empty download makes the Split indexing throw, which returns
    ''' False.
    ''' </summary>
    Public Function Registration() As Boolean
        Dim xbool As Boolean = False

        Try
            Dim xSql As String
            Dim xDt As DataTable

            xSql = "Select  LicenseDate,Registered FROM sysPref where PrefID=1"

            xDt = ExecSqlDT(xSql)

            If xDt IsNot Nothing Then
                If xDt.Rows.Count > 0 Then
                    If CBool(xDt(0)(1)) Then
                        Return True
                    Else
                        Dim fdate As Date
                        Dim xToday As String = AppleToday()

                        Dim sDates() As String = xToday.Split("/")
                        fdate = DateSerial(CInt(sDates(2)), CInt(sDates(0)), CInt(sDates(1)))

                        If DateDiff(DateInterval.Day, fdate, CDate(xDt(0)(0))) <= 0 Then
                            Return False
                        Else
                            Return True
                        End If

                    End If
                End If
            End If

        Catch ex As Exception
            Return False
        End Try


        Return xbool
    End Function

    ''' <summary>
    ''' Downloads a CSV holding a date field for a fixed ticker and returns the last line longer
    ''' than one character, with its quotes removed. On any failure it shows a connection message
    ''' and returns "".
    ''' </summary>
    Public Function AppleToday(Optional ByVal xEnd As Boolean = True) As String

        Dim xToday As String = ""
        Dim xurl As String


        Dim http As WebClient
        Try
            xurl = "http://download.finance.yahoo.com/d/quotes.csv?s=AAPL&f=d1"

            http = New WebClient
            ' Setting Proxy to Nothing sends the request directly, without any proxy.
            http.Proxy = Nothing
            http.Headers.Add("user-agent", "Mozilla/4.0 (compatible; MSIE 6.0; Windows NT 5.2; .NET CLR 1.0.3705;)")

            Dim stream As Stream = http.OpenRead(xurl)
            Dim sr As StreamReader = New StreamReader(stream)
            Dim inputData As String = sr.ReadToEnd

            ' Passing vbCrLf where Split expects characters splits on its first character, the
            ' carriage return, so each following piece keeps a leading line feed, which is
            ' stripped below.
            For Each xDat As String In inputData.Split(vbCrLf)


                If xDat.Length > 1 Then
                    If xDat.StartsWith(vbLf) Then xDat = xDat.Substring(1)
                    xToday = xDat.Replace("""", "")
                End If

               
            Next

        Catch ex As Exception

            SwMsgC("An error has occurred with your internet connection. Check your internet connection before proceeding !")
        End Try

        Return xToday
    End Function

End Module
