Imports DevExpress.XtraEditors
Public Class StatementDebugTmp
    <Fact>
    Public Sub Dbg()
        Dim w As New IO.StreamWriter("/tmp/i10-debug.txt")
        Dim xMain As fMain = OpenMain()
        Sw.ExecSql("INSERT INTO tblPortFolio (PFID, Portfolio, lnkCurID) VALUES (1, 'Main', 1)")
        Sw.ExecSql("INSERT INTO tblPortFolio (PFID, Portfolio, lnkCurID) VALUES (2, 'Side', 1)")
        w.WriteLine("pf count " & Scalar("select count(*) from tblPortFolio").ToString)
        w.WriteLine("pf " & String.Join(",", Sw.ExecSqlDT("select PFID,Portfolio from tblPortFolio").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString & r(1).ToString)))
        xMain.bbiRep.PerformClick()
        Pump()
        Dim f = Forms.fRep
        w.WriteLine("items " & f.lstPF.ItemCount)
        w.WriteLine("tEnd.Text=[" & f.tEnd.Text & "] ev=" & If(f.tEnd.EditValue Is Nothing, "Nothing", f.tEnd.EditValue.GetType.Name))
        f.btnSearch.PerformClick()
        w.WriteLine("shown " & String.Join("|", XtraMessageBox.Shown))
        w.Close()
        Forms.fMain.Close()
    End Sub
End Class
