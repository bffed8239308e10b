' Shows saved grid layouts filtered by the form and grid values the caller must set through pFrm
' and pGrd before the form loads, and deletes the layout selected in Lst after the user confirms.
Imports DevExpress.XtraEditors

Public Class fGrdLyt
    Dim xFrm, xGrd As String
    WriteOnly Property pFrm() As String
        Set(ByVal value As String)
            xFrm = value
        End Set
    End Property
    WriteOnly Property pGrd() As String
        Set(ByVal value As String)
            xGrd = value
        End Set
    End Property

    Private Sub fGrdLyt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.SysGrdLytTableAdapter.FillByP(Me.DsGrdLyt.sysGrdLyt, xFrm, xGrd)
    End Sub

    Private Sub cmdSil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSil.Click
        Dim xStr As String

        If XtraMessageBox.Show("Are you sure?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then Exit Sub
        If Lst.SelectedValue Is Nothing OrElse Lst.SelectedValue.ToString = "" Then
            Sw.SwMsgE("No record found!")
            Exit Sub
        End If

        ' CLng converts the selected key to a number before it is joined into the SQL text.
        xStr = "Delete from sysGrdLyt where GLID=" & CLng(Lst.SelectedValue)

        ExecSql(xStr)

        Sw.SwMsgI("Layout deleted")

        ' Reloading with the same filters removes the deleted row from the list.
        Me.SysGrdLytTableAdapter.FillByP(Me.DsGrdLyt.sysGrdLyt, xFrm, xGrd)

    End Sub
End Class
