''' <summary>
''' Fills the vG2 table of DsG2 when the form loads.
''' </summary>
Public Class fGraph2

    Private Sub fGraph2_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.VG2TableAdapter.Fill(Me.DsG2.vG2)
    End Sub
End Class
