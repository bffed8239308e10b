' Stand-in for the MetaStock file library (MSFL) as the program calls it through MSFLHelper.MSFL: the functions and structures it uses, reading a plain-text MetaStock data folder.
'
' Folder format (what MSFL1_OpenDirectory accepts):
'   <folder>/MASTER         marker file, any content. A folder without it is not a MetaStock folder: OpenDirectory returns 1.
'   <folder>/<SYMBOL>.txt   one file per security (lower-case ".txt"), listed in file-name order.
'     line 1:  SYMBOL,Name,Periodicity    the symbol runs to the first comma, the periodicity (one letter, D = daily)
'                                         follows the last comma, the name (which may hold commas) is in between.
'     then:    yyyymmdd,open,high,low,close,volume[,hhmmss]    one price record a line; "." is the decimal separator;
'                                         blank lines are skipped; records are sorted by date and time when read.
'
' Return codes: 0 OK; 6 OK, and the security returned is the folder's last (Get First/Next SecurityInfo);
'   1 not a MetaStock folder (OpenDirectory); 2 no more securities (GetFirst on a folder without any, GetNext after the last);
'   3 unknown directory or security handle; 4 read mode other than 3; 5 too many open folders.
' So the callers' "While st = 0 Or st = 6" loops end after the last security.
Imports System.Globalization
Imports System.Runtime.InteropServices

Namespace MSFLHelper

    Public Class MSFL

        <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)>
        Public Structure MSFLSecurityInfo
            Public dwTotalSize As Integer
            Public hSecurity As Integer
            Public szSymbol As String
            Public szName As String
            Public cPeriodicity As Char
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure MSFLPriceRecord
            Public lDate As Integer     ' yyyymmdd
            Public lTime As Integer     ' hhmmss
            Public fOpen As Single
            Public fHigh As Single
            Public fLow As Single
            Public fClose As Single
            Public fVolume As Single
        End Structure

        <StructLayout(LayoutKind.Sequential)>
        Public Structure DateTime
            Public lDate As Integer
            Public lTime As Integer
        End Structure

        Private Class OpenDir
            Public Files As String()
        End Class

        Private Class OpenSec
            Public hDir As Byte
            Public Index As Integer
            Public File As String
            Public Recs As List(Of MSFLPriceRecord)
            Public Locked As Boolean
        End Class

        Private Shared ReadOnly dirs As New Dictionary(Of Byte, OpenDir)
        Private Shared ReadOnly secs As New Dictionary(Of Integer, OpenSec)
        Private Shared nextSec As Integer = 1

        Public Shared Function MSFL1_Initialize(ByVal app As String, ByVal user As String, ByVal version As Integer) As Integer
            Return 0
        End Function

        Public Shared Function MSFL1_Shutdown() As Integer
            SyncLock dirs
                dirs.Clear()
                secs.Clear()
            End SyncLock
            Return 0
        End Function

        Public Shared Function MSFL1_OpenDirectory(ByVal sDir As String, ByRef hDir As Byte, ByVal flags As Integer) As Integer
            hDir = 0
            If String.IsNullOrEmpty(sDir) OrElse Not File.Exists(Path.Combine(sDir, "MASTER")) Then Return 1
            Dim d As New OpenDir
            d.Files = Directory.GetFiles(sDir, "*.txt")
            Array.Sort(d.Files, StringComparer.OrdinalIgnoreCase)
            SyncLock dirs
                For h As Integer = 1 To 255
                    If Not dirs.ContainsKey(CByte(h)) Then
                        hDir = CByte(h)
                        dirs(hDir) = d
                        Return 0
                    End If
                Next
            End SyncLock
            Return 5
        End Function

        Public Shared Function MSFL1_CloseDirectory(ByVal hDir As Byte) As Integer
            SyncLock dirs
                If Not dirs.Remove(hDir) Then Return 3
                For Each h As Integer In New List(Of Integer)(secs.Keys)
                    If secs(h).hDir = hDir Then secs.Remove(h)
                Next
            End SyncLock
            Return 0
        End Function

        Public Shared Function MSFL1_GetFirstSecurityInfo(ByVal hDir As Byte, ByRef info As MSFLSecurityInfo) As Integer
            Return SecurityAt(hDir, 0, info)
        End Function

        Public Shared Function MSFL1_GetNextSecurityInfo(ByVal hSecurity As Integer, ByRef info As MSFLSecurityInfo) As Integer
            Dim s As OpenSec = FindSec(hSecurity)
            If s Is Nothing Then Return 3
            Return SecurityAt(s.hDir, s.Index + 1, info)
        End Function

        Public Shared Function MSFL1_LockSecurity(ByVal hSecurity As Integer, ByVal lockType As Integer) As Integer
            Dim s As OpenSec = FindSec(hSecurity)
            If s Is Nothing Then Return 3
            s.Locked = True
            Return 0
        End Function

        Public Shared Function MSFL1_UnlockSecurity(ByVal hSecurity As Integer) As Integer
            Dim s As OpenSec = FindSec(hSecurity)
            If s Is Nothing Then Return 3
            s.Locked = False
            Return 0
        End Function

        Public Shared Function MSFL1_GetDataRecordCount(ByVal hSecurity As Integer, ByRef count As UShort) As Integer
            Dim s As OpenSec = FindSec(hSecurity)
            count = 0
            If s Is Nothing Then Return 3
            count = CUShort(Math.Min(Records(s).Count, UShort.MaxValue))
            Return 0
        End Function

        Public Shared Function MSFL1_SeekBeginData(ByVal hSecurity As Integer) As Integer
            If FindSec(hSecurity) Is Nothing Then Return 3
            Return 0
        End Function

        ' Mode 3: the count most recent records, oldest first, into recs(0) .. recs(count - 1); count becomes the number read.
        Public Shared Function MSFL2_ReadMultipleRecs(ByVal hSecurity As Integer, ByVal recs() As MSFLPriceRecord, ByRef fromDate As DateTime, ByRef count As UShort, ByVal mode As Integer) As Integer
            Dim s As OpenSec = FindSec(hSecurity)
            Dim wanted As Integer = count
            count = 0
            If s Is Nothing Then Return 3
            If mode <> 3 Then Return 4
            Dim all As List(Of MSFLPriceRecord) = Records(s)
            Dim n As Integer = Math.Min(wanted, Math.Min(If(recs Is Nothing, 0, recs.Length), all.Count))
            For i As Integer = 0 To n - 1
                recs(i) = all(all.Count - n + i)
            Next
            count = CUShort(n)
            Return 0
        End Function

        Private Shared Function FindSec(ByVal hSecurity As Integer) As OpenSec
            SyncLock dirs
                If secs.ContainsKey(hSecurity) Then Return secs(hSecurity)
            End SyncLock
            Return Nothing
        End Function

        Private Shared Function SecurityAt(ByVal hDir As Byte, ByVal index As Integer, ByRef info As MSFLSecurityInfo) As Integer
            Dim s As New OpenSec
            Dim last As Boolean
            SyncLock dirs
                If Not dirs.ContainsKey(hDir) Then Return 3
                Dim files As String() = dirs(hDir).Files
                If index >= files.Length Then Return 2
                last = (index = files.Length - 1)
                s.hDir = hDir
                s.Index = index
                s.File = files(index)
                secs(nextSec) = s
                info.hSecurity = nextSec
                nextSec += 1
            End SyncLock
            Dim head As String = ""
            Using r As New StreamReader(s.File)
                head = If(r.ReadLine(), "").Trim()
            End Using
            Dim a As Integer = head.IndexOf(","c)
            Dim b As Integer = head.LastIndexOf(","c)
            If a < 0 Then
                info.szSymbol = If(head = "", Path.GetFileNameWithoutExtension(s.File), head)
                info.szName = ""
                info.cPeriodicity = "D"c
            Else
                info.szSymbol = head.Substring(0, a).Trim()
                If b = a Then
                    info.szName = head.Substring(a + 1).Trim()
                    info.cPeriodicity = "D"c
                Else
                    info.szName = head.Substring(a + 1, b - a - 1).Trim()
                    Dim p As String = head.Substring(b + 1).Trim()
                    info.cPeriodicity = If(p = "", "D"c, p(0))
                End If
            End If
            Return If(last, 6, 0)
        End Function

        Private Shared Function Records(ByVal s As OpenSec) As List(Of MSFLPriceRecord)
            If s.Recs IsNot Nothing Then Return s.Recs
            Dim inv As CultureInfo = CultureInfo.InvariantCulture
            Dim list As New List(Of MSFLPriceRecord)
            Dim first As Boolean = True
            For Each line As String In File.ReadAllLines(s.File)
                If first Then first = False : Continue For
                Dim f As String() = line.Split(","c)
                If line.Trim() = "" OrElse f.Length < 6 Then Continue For
                Dim r As New MSFLPriceRecord
                r.lDate = Integer.Parse(f(0).Trim(), inv)
                r.fOpen = Single.Parse(f(1).Trim(), inv)
                r.fHigh = Single.Parse(f(2).Trim(), inv)
                r.fLow = Single.Parse(f(3).Trim(), inv)
                r.fClose = Single.Parse(f(4).Trim(), inv)
                r.fVolume = Single.Parse(f(5).Trim(), inv)
                If f.Length > 6 AndAlso f(6).Trim() <> "" Then r.lTime = Integer.Parse(f(6).Trim(), inv)
                list.Add(r)
            Next
            list.Sort(Function(x, y) If(x.lDate <> y.lDate, x.lDate.CompareTo(y.lDate), x.lTime.CompareTo(y.lTime)))
            s.Recs = list
            Return list
        End Function

    End Class

End Namespace
