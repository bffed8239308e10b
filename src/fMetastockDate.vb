' Asks for a date (today by default), copies its display text into xMS_Date and closes with OK, so
' callers should read xMS_Date only after an OK result.
Imports DevExpress.XtraEditors.Controls
Public Class fMetastockDate

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        MSImportDate.EditValue = Today.Date()
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        ' Empty text means no date was picked, so the form stays open and xMS_Date keeps its
        ' earlier value.
        If MSImportDate.Text.Equals("") Then
            SwMsgE("Please select Date") : Exit Sub
        End If
        xMS_Date = MSImportDate.Text

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
