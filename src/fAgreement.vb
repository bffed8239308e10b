''' <summary>
''' Shows the license text from EULA.rtf, records acceptance through MakeLicenseAgree and the
''' QUAMENO_Agree flag, or ends the program on refusal.
''' </summary>
Public Class fAgreement

    Dim FirstDate As String = ""
    Dim ExpDate As Date

    Private Sub btnDontAgree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDontAgree.Click
        End
    End Sub

    Private Sub btnAgree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgree.Click
        Try
            ' The flag is set and the form closed only after MakeLicenseAgree returns True;
            ' otherwise the form stays open for another try.
            If MakeLicenseAgree() = False Then
                SwMsgE("System Error! Can't update License Agreement Status!")
                Exit Sub
            Else
                QUAMENO_Agree = True
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub fAgreement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The file name is appended directly, so AppPath must already end with a path
            ' separator.
            Dim FullPath As String = AppPath.ToString & "EULA.rtf"
            If IO.File.Exists(FullPath) Then
                RichEditControl1.LoadDocument(FullPath, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
            Else
                SwMsgC("Agreement document not found!")
            End If
        Catch ex As Exception
            SwHata(ex)
        End Try
    End Sub
End Class
