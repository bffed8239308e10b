' Registration form that activates the application. On load it shows an activation code, which is
' the md5_Donustur hash of the MAC address plus a fixed suffix. If registry value R1 holds a
' hashed start date, it also shows the trial days left, measured against a date fetched online. On
' OK, the expected key is that activation code with a second suffix appended and hashed again. A
' matching key is passed to Business.MakeApplicationRegistered.
Imports QUAMENO.Business

Public Class fRegistration

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            If tLK.Text.Equals("") Then
                Sw.SwMsgE("License Key is empty!")
                Exit Sub
            End If
            ' Rebuilds the activation code exactly as the Load handler does, so the key compared
            ' below depends only on this machine's MAC address.
            Dim p_drop_dead_date As String = SwLicense.GetMACAddress() & "05.08.1977"
            Dim w As String = SwLicense.md5_Donustur(p_drop_dead_date)

            w &= "30.06.1974"
            Dim k As String = SwLicense.md5_Donustur(w)

            If tLK.Text.Equals(k) Then
                If Not Business.MakeApplicationRegistered(tLK.Text) Then
                    Sw.SwMsgE("System Error! Can't update Application Registration Status!")
                    Exit Sub
                Else
                    Sw.SwMsgI("Your product has been successfully activated!")
                    Me.Close()
                End If
            Else
                Sw.SwMsgE("Wrong License Key!")
                Exit Sub
            End If
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub

    Private Sub fRegistration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim p_drop_dead_date As String = SwLicense.GetMACAddress() & "05.08.1977"
            tAC.Text = SwLicense.md5_Donustur(p_drop_dead_date)

            ' The second reader is tried only when the first returns empty; with both empty no
            ' trial notice is shown.
            Dim s As String = Sw.GetRegValue("R1")
            If s.Equals("") Then
                s = Sw.GetRegValue2("R1")
                If s.Equals("") Then Exit Sub
            End If
            Dim b As Boolean = False
            Dim i As Integer
            Dim dd As Date
            Dim x As String
            Dim _x As String
            ' R1 holds a hash of a date, not the date itself, so each day from 1 January 2013
            ' onward is hashed with the MAC address until one matches; i = 31 tests 01.02.2013. On
            ' a match, dd keeps that start date.
            For i = 0 To 365 * 50
                dd = DateSerial(2013, 1, 1)
                dd = dd.AddDays(i)
                x = Format(dd, "dd.MM.yyyy") & SwLicense.GetMACAddress()
                _x = SwLicense.md5_Donustur(x)
                If _x.Equals(s) Then
                    b = True
                    Exit For
                End If
            Next

            If b Then
                If Not Business.GotInternet Then
                    LabelControl1.Visible = False
                    Sw.SwMsgC("An error has occurred with your internet connection. Check your internet connection before proceeding !")
                    Exit Sub
                End If

                Dim st As String = Business.AppleToday(True)
                If st.Equals("") Then Exit Sub
                ' The online date is read with the first part as month, the second as day and the
                ' third as year.
                Dim _st() As String = st.Split("/"c)

                Dim td As Date = DateSerial(CInt(_st(2)), CInt(_st(0)), CInt(_st(1)))
                ' A start date 10 days before today shows "You have 20 day(s) left!"; from 30 days
                ' on, the label is left unchanged.
                If DateDiff(DateInterval.Day, dd, td) < 30 Then
                    LabelControl1.Text = "You have " & 30 - DateDiff(DateInterval.Day, dd, td) & " day(s) left!"
                    LabelControl1.ForeColor = Color.Red
                Else

                End If
            Else
            End If

        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub
End Class
