Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

Public Class ListsTests

    <Fact>
    Public Sub Probe()
        Dim xMain As fMain = OpenMain()
        xMain.bbiSecurityTypes.PerformClick()
        Pump()
        Dim f As fSecurityTypes = Forms.fSecurityTypes
        Dim gv = f.gv
        Console.WriteLine("rows=" & gv.DataRowCount & " focused=" & gv.FocusedRowHandle & " editing=" & gv.IsEditing & " active=" & (xMain.ActiveMdiChild Is f))
        gv.SetRowCellValue(GridControl.NewItemRowHandle, f.colTypeName, "Crypto")
        f.grd.EmbeddedNavigator.PerformClick(f.grd.EmbeddedNavigator.Buttons.EndEdit)
        Console.WriteLine("db=" & Convert.ToString(Scalar("SELECT group_concat(ID||':'||TypeName||':'||Asset||':'||ifnull(Color,'null')) FROM tblSecurityTypes WHERE ID>15")))
        Console.WriteLine("shown=" & String.Join("|", XtraMessageBox.Shown))
        xMain.Close()
    End Sub
End Class
