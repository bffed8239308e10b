Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

Public Class TransactionTests

    <Fact>
    Public Sub Explore()
        Dim xMain As fMain = OpenMain()
        AddPortfolioAndSecurities()
        xMain.bbiTransaction.PerformClick()
        Pump()
        Dim xF As fTransaction = Forms.fTransaction
        xF.lnkPFID.EditValue = 1L
        Pump()
        Console.WriteLine("text=" & xF.Text & " cur=" & xF.tPFCur.Text & " rows=" & xF.gv.RowCount & " active=" & Scalar("SELECT GVValue FROM sysGV WHERE GVName='ActivePF'").ToString)
        xF.btnAppendSecurity.PerformClick()
        Console.WriteLine("focused=" & xF.gv.FocusedRowHandle & " pf=" & Convert.ToString(xF.gv.GetFocusedRowCellValue(xF.collnkPFID)) & " cur=" & Convert.ToString(xF.gv.GetFocusedRowCellValue(xF.collnkCurID)))
        Enter(xF, xF.collnkActionID, 3L)
        Enter(xF, xF.colAmount, 1000D)
        Enter(xF, xF.colXRate, 1D)
        Console.WriteLine("sid=" & Convert.ToString(xF.gv.GetFocusedRowCellValue(xF.collnkSID)) & " desc=" & Convert.ToString(xF.gv.GetFocusedRowCellValue(xF.colTDescription)) & " base=" & Convert.ToString(xF.gv.GetFocusedRowCellValue(xF.colAmountBase)))
        Console.WriteLine("upd=" & xF.gv.UpdateCurrentRow())
        Pump()
        Console.WriteLine("count=" & Scalar("SELECT count(*) FROM tblTransaction").ToString & " bal=" & Convert.ToString(Scalar("SELECT group_concat(TID||':'||Amount||':'||Balance||':'||OrderNo) FROM tblTransaction")))
        Console.WriteLine("shown=" & String.Join("|", XtraMessageBox.Shown))
        xMain.Close()
    End Sub

    Private Shared Sub AddPortfolioAndSecurities()
        Sw.ExecSql("INSERT INTO tblPortFolio (PFID, Portfolio, lnkCurID) VALUES (1, 'Main', 1), (2, 'Other', 2)")
        Sw.ExecSql("INSERT INTO tblSecurity (SID, Symbol, Description, lnkTypeID, lnkCurrencyID, PriceFactor) VALUES (1, 'AAA', 'Alpha', 1, 1, 1), (2, 'BBB', 'Beta', 1, 1, 1)")
    End Sub

    ''' <summary>Types a value into a cell of the focused row through its in-place editor, as a user does.</summary>
    Private Shared Sub Enter(ByVal xF As fTransaction, ByVal xCol As Columns.GridColumn, ByVal xValue As Object)
        xF.gv.FocusedColumn = xCol
        xF.gv.ShowEditor()
        xF.gv.ActiveEditor.EditValue = xValue
        xF.gv.CloseEditor()
    End Sub
End Class
