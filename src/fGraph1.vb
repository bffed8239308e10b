''' <summary>
''' Fills the vGraph1 table when the form loads, then colors each chart point from a Color value
''' looked up in tblSecurityTypes by the point's argument.
''' </summary>
Public Class fGraph1

    Private Sub fGraph1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.VGraph1TableAdapter.Fill(Me.DsG1.vGraph1)
    End Sub

    Private Sub ChartControl1_CustomDrawSeriesPoint(sender As Object, e As DevExpress.XtraCharts.CustomDrawSeriesPointEventArgs) Handles ChartControl1.CustomDrawSeriesPoint
        Try
            ' Points with an empty argument keep their default color.
            If e.SeriesPoint.Argument.ToString().Equals("") Then
                Exit Sub
            End If

            ' Single quotes are doubled so the argument stays inside the quoted TypeName
            ' criterion.
            Dim color As String = Sw.Dlookup("Color", "tblSecurityTypes", "TypeName='" & Replace(e.SeriesPoint.Argument.ToString(), "'", "''") & "'")
            ' An empty lookup result leaves the point's default color.
            If Not color.Equals("") Then
                e.SeriesDrawOptions.Color = System.Drawing.ColorTranslator.FromHtml(color)
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
