''' <summary>
''' Closes the about window when its agree button is clicked.
''' </summary>
Public Class fAbout

    Private Sub btnAgree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgree.Click
        Me.Close()
    End Sub

End Class
