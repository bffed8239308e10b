' Gathers machine identifiers and persists a key derived from them. CpuId and SystemSerialNumber
' query WMI for processor IDs and baseboard serials, GetMACAddress reads one network adapter
' address, and md5_Donustur turns a string into a lowercase hex MD5 digest. SwIniYaz chains
' GetMACAddress into md5_Donustur and stores the result through IniFiles, a thin wrapper over the
' kernel32 ANSI profile functions that flushes after each write. SwR writes a fixed FirstRun value
' under a current-user registry key.
Imports System.Net.NetworkInformation
Imports System.Security.Cryptography
Imports System.Text

Module SwLicense

    ''' <summary>
    ''' Returns every processor ID joined by ", ", or an empty string if the WMI calls throw.
    ''' </summary>
    Function CpuId() As String
        Dim objWMIService, objItems, objItem
        Dim strComputer As String = "."

        Dim strCpuId As String
        Try

            objWMIService = GetObject("winmgmts:{impersonationLevel=impersonate}!\\" & strComputer & "\root\cimv2")
            objItems = objWMIService.ExecQuery("Select * from Win32_Processor")
            strCpuId = ""
            For Each objItem In objItems
                strCpuId = strCpuId & ", " & objItem.ProcessorId
            Next

            ' Each item is prefixed with ", ", so the first two characters are dropped; for IDs A
            ' and B the string ", A, B" becomes "A, B".
            If strCpuId.Length > 0 Then strCpuId = strCpuId.Substring(2)

            Return strCpuId

        Catch ex As Exception
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Uses the same joining scheme as CpuId over Win32_BaseBoard serial numbers, but has no Try,
    ''' so WMI errors reach the caller.
    ''' </summary>
    Public Function SystemSerialNumber() As String

        Dim sn As String
        Dim objsn As Object
        objsn = GetObject("WinMgmts:")
        sn = ""
        Dim objItems = objsn.InstancesOf("Win32_BaseBoard")

        For Each objItem In objItems
            sn &= ", " & objItem.SerialNumber
        Next
        If sn.Length > 0 Then sn = sn.Substring(2)

        Return sn

    End Function

    Public Function md5_Donustur(ByVal x As String) As String

        Try

            Dim MD5 As New MD5CryptoServiceProvider()
            ' ASCII encoding maps each non-ASCII character to "?", so inputs differing only in
            ' such characters hash alike; any exception yields an empty string.
            Dim dizi() As Byte = System.Text.ASCIIEncoding.ASCII.GetBytes(x)
            dizi = MD5.ComputeHash(dizi)

            Dim sn As String = ""
            For Each ver As Byte In dizi
                ' Format "x2" gives two lowercase hex digits per byte, so the 16-byte digest
                ' becomes a 32-character string.
                sn += ver.ToString("x2")
            Next
            Return sn

        Catch ex As Exception
            Return ""
        End Try

    End Function


    ''' <summary>
    ''' Only the first enumerated interface is read, whatever its kind; the result is empty when
    ''' there are no interfaces, and the address is hex digits with no separators.
    ''' </summary>
    Public Function GetMACAddress() As String
        Dim str As String = ""
        For Each nic As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
            str = nic.GetPhysicalAddress.ToString
            Exit For
        Next

        Return str
    End Function

    ''' <summary>
    ''' Each instance is bound to the ini file path given at construction, and all reads and writes
    ''' go to that file.
    ''' </summary>
    Public Class IniFiles
        Private strFilename As String = ""

        Private Declare Ansi Function GetPrivateProfileString _
            Lib "kernel32.dll" Alias "GetPrivateProfileStringA" _
            (ByVal lpApplicationName As String, _
            ByVal lpKeyName As String, _
            ByVal lpDefault As String, _
            ByVal lpReturnedString As System.Text.StringBuilder, _
            ByVal nSize As Int32, _
            ByVal lpFileName As String) As Int32

        Private Declare Ansi Function WritePrivateProfileString _
            Lib "kernel32.dll" Alias "WritePrivateProfileStringA" _
            (ByVal lpApplicationName As String, _
            ByVal lpKeyName As String, _
            ByVal lpString As String, _
            ByVal lpFileName As String) As Int32


        Private Declare Ansi Function GetPrivateProfileInt _
            Lib "kernel32.dll" Alias "GetPrivateProfileIntA" _
            (ByVal lpApplicationName As String, _
            ByVal lpKeyName As String, _
            ByVal nDefault As Int32, _
            ByVal lpFileName As String) As Int32

        ''' <summary>
        ''' Same export as WritePrivateProfileString, declared with integer arguments so zeros pass
        ''' as null pointers; a call with all three null flushes the system's cached copy of the
        ''' file.
        ''' </summary>
        Private Declare Ansi Function FlushPrivateProfileString _
            Lib "kernel32.dll" Alias "WritePrivateProfileStringA" _
            (ByVal lpApplicationName As Int32, _
            ByVal lpKeyName As Int32, _
            ByVal lpString As Int32, _
            ByVal lpFileName As String) As Int32


        Public Sub New(ByVal Filename As String)
            strFilename = Filename
        End Sub

        Public Property FileName(ByVal strFilename As String) As String
            Get
                Return Me.strFilename
            End Get
            Set(ByVal Value As String)
                Me.strFilename = Value
            End Set
        End Property

        Public Function Getir(ByVal Section As String, _
            ByVal Key As String, _
            ByVal [Default] As String) As String


            Dim strReturn As String = ""
            Dim sTemp As New StringBuilder(1024)
            Dim iI As Integer

            iI = GetPrivateProfileString(Section, Key, [Default], _
                sTemp, sTemp.Capacity, strFilename)

            ' The API returns the count of characters copied, excluding the terminator, so Left
            ' trims to that; the 1024-character buffer holds at most 1023 characters, and a
            ' missing key yields Default.
            If iI > 0 Then strReturn = Left(sTemp.ToString, iI)
            Return strReturn
        End Function


        Public Function GetirSayi(ByVal Section As String, _
            ByVal Key As String, _
            ByVal [Default] As Integer) As Integer

            ' The API returns Default when the key is absent.
            Return GetPrivateProfileInt(Section, Key, [Default], strFilename)

        End Function

        Public Sub Yaz(ByVal Section As String, _
            ByVal Key As String, _
            ByVal Value As String)

            WritePrivateProfileString(Section, Key, Value, strFilename)
            ' Flushing right after the write pushes the change out of the profile cache before
            ' returning.
            Flush()
        End Sub

        Public Sub YazSayi(ByVal Section As String, _
           ByVal Key As String, _
           ByVal Value As Integer)

            ' Value is converted to its string form before being written.
            Yaz(Section, Key, Value)
            Flush()

        End Sub

        Private Sub Flush()
            FlushPrivateProfileString(0, 0, 0, strFilename)
        End Sub

    End Class

    ''' <summary>
    ''' Stores the MD5 hash of the first adapter's MAC address as the Serial key in Key.ini under
    ''' the path from Sw.AppPath().
    ''' </summary>
    Public Sub SwIniYaz()
        Dim INI As New IniFiles(Sw.AppPath() + "\Key.ini")
        INI.Yaz("QUAMENO", "Serial", md5_Donustur("" + GetMACAddress() + ""))
    End Sub

    Public Sub SwR()
        ' Reads the existing FirstRun value with an empty default, then overwrites it with a fixed
        ' string.
        Dim firstRun As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\SOFTWARE\QUAMENO", "FirstRun", "")
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\SOFTWARE\QUAMENO", "FirstRun", "Deniz")
    End Sub

End Module
