''' <summary>
''' Loads the vMCA view into the DsMCA dataset when the form opens.
''' </summary>
Public Class fGraph3

    Private Sub fGraph3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.VMCATableAdapter.Fill(Me.DsMCA.vMCA)

    End Sub
End Class
