Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

Public Class PortfolioTests

    Private Shared Sub Dump(ByVal c As Control, ByVal ind As String)
        Console.WriteLine(ind & c.GetType().FullName & " name=" & c.Name & " text=" & c.Text & " vis=" & c.Visible)
        For Each ch As Control In c.Controls
            Dump(ch, ind & "  ")
        Next
    End Sub

    <Fact>
    Public Sub Probe()
        Dim xMain As fMain = OpenMain()
        xMain.bbiPortFolio.PerformClick()
        Pump()
        Dim f As fPortFolio = Forms.fPortFolio
        Console.WriteLine("active=" & (xMain.ActiveMdiChild Is f) & " export=" & xMain.mnuExport.Visibility.ToString & " rows=" & f.gv.DataRowCount & " editable=" & f.gv.OptionsBehavior.Editable)
        WithDialogs(Sub(d)
                        Console.WriteLine("dialog " & d.GetType().FullName & " " & d.Text)
                        Dump(d, "")
                        d.Close()
                    End Sub, Sub() xMain.bbiCSV.PerformClick())
        Console.WriteLine("shown=" & String.Join("|", XtraMessageBox.Shown))
        xMain.Close()
    End Sub
End Class
