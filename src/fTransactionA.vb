''' <summary>
''' Dialog that stores the rgC choice in Business.xRecalculationType on SimpleButton1, or closes
''' unchanged on SimpleButton2.
''' </summary>
Public Class fTransactionA
    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Me.Close()

    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Business.xRecalculationType = rgC.EditValue
        Me.Close()
    End Sub
End Class
