Imports System.Reflection
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

''' <summary>
''' Price alerts: MsgControl/AlertControl turn the alerts that hold into messages (tblMessage) and
''' pop them up through fMain.AlertControl1; System Alerts (fAlerts) reviews them.
''' </summary>
Public Class AlertTests

    Private Const AllAlerts As String = "SELECT ifnull(group_concat(m, ';'), '') FROM (SELECT Msg || ':' || MOk AS m FROM tblMessage ORDER BY MsgID)"

    ''' <summary>The messages the pop-ups show.</summary>
    Private Shared Function PopUps(ByVal xMain As fMain) As String
        Return String.Join(";", xMain.AlertControl1.AlertFormList.Select(Function(a) a.Info.Caption))
    End Function

    Private Shared Sub Invoke(ByVal target As Object, ByVal type As Type, ByVal method As String, ByVal e As EventArgs)
        type.GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {e})
    End Sub

    Private Shared Sub PressKey(ByVal grd As GridControl, ByVal k As Keys)
        Invoke(grd.Controls.OfType(Of DataGridView)().First(), GetType(Control), "OnKeyDown", New KeyEventArgs(k))
    End Sub

    ''' <summary>
    ''' Started on a data file where one of two alerts of a security holds, the program writes one
    ''' message and pops it up once; clicking the pop-up opens System Alerts with it.
    ''' </summary>
    <Fact>
    Public Sub TheStartPopsUpTheAlertThatHoldsAndItsClickOpensSystemAlerts()
        NewDataFile()
        Sw.ExecSql("UPDATE sysPref SET FirstSetup=1 WHERE PrefID=1")
        Sw.ExecSql("INSERT INTO tblSecurity (SID, Symbol, Price, lnkTypeID, lnkCurrencyID, lnkSourceID) VALUES (1, 'AAA', 50, 1, 1, 4)")
        Sw.ExecSql("INSERT INTO tblSecurityAlert (lnkSID, XField, XOp, XValue, XAction) VALUES (1, 'Price', '>', 40, 1), (1, 'Price', '<', 30, 1)")
        WithDialogs(Sub(f) f.Close(), Sub() Forms.fMain.Show())
        Pump()
        Dim xMain As fMain = Forms.fMain
        Assert.Equal("Alert : AAA>50:0", Scalar(AllAlerts))
        Assert.Equal("Alert : AAA>50", PopUps(xMain))

        Invoke(xMain.AlertControl1.AlertFormList(0), GetType(Control), "OnClick", EventArgs.Empty)
        Pump()
        Assert.Contains(Forms.fAlerts, xMain.MdiChildren)
        Assert.Equal("Alert : AAA>50", Forms.fAlerts.gv.GetRowCellValue(0, "Msg"))
        xMain.Close()
    End Sub

    ''' <summary>
    ''' System Alerts lists the messages; Refresh reloads them, Mark all marks them read, the
    ''' button deletes the focused one after Yes, the Del key deletes one, Delete all clears them
    ''' after Yes, and the close button closes the form.
    ''' </summary>
    <Fact>
    Public Sub SystemAlertsAreRefreshedMarkedReadAndDeleted()
        Dim xMain As fMain = OpenMain()
        Sw.ExecSql("INSERT INTO tblMessage (Msg, MOk, MDate) VALUES ('m1', 0, '2024-01-01 10:00'), ('m2', 0, '2024-01-02 10:00'), ('m3', 1, '2024-01-03 10:00')")
        xMain.bbiAlerts.PerformClick()
        Pump()
        Dim f As fAlerts = Forms.fAlerts
        Assert.Equal(3, f.gv.DataRowCount)
        Sw.ExecSql("INSERT INTO tblMessage (Msg, MOk, MDate) VALUES ('m4', 0, '2024-01-04 10:00')")
        f.grd.EmbeddedNavigator.PerformClick(f.grd.EmbeddedNavigator.Buttons.CustomButtons.First(Function(b) b.Hint = "Refresh"))
        Assert.Equal(4, f.gv.DataRowCount)

        f.btnMarkAll.PerformClick()
        Assert.Equal("m1:1;m2:1;m3:1;m4:1", Scalar(AllAlerts))

        f.gv.FocusedRowHandle = f.gv.LocateByValue(0, "Msg", "m2")
        XtraMessageBox.Answers.Enqueue(DialogResult.No)
        f.btnDeleteSecurity.PerformClick()
        Assert.Equal(4L, Scalar("SELECT count(*) FROM tblMessage"))
        XtraMessageBox.Answers.Enqueue(DialogResult.Yes)
        f.btnDeleteSecurity.PerformClick()
        f.gv.FocusedRowHandle = f.gv.LocateByValue(0, "Msg", "m4")
        PressKey(f.grd, Keys.Delete)
        Assert.Equal("m1:1;m3:1", Scalar(AllAlerts))
        Assert.Equal(2, f.gv.DataRowCount)

        XtraMessageBox.Answers.Enqueue(DialogResult.No)
        f.SimpleButton2.PerformClick()
        Assert.Equal(2L, Scalar("SELECT count(*) FROM tblMessage"))
        XtraMessageBox.Answers.Enqueue(DialogResult.Yes)
        f.SimpleButton2.PerformClick()
        Assert.Equal(0L, Scalar("SELECT count(*) FROM tblMessage"))
        Assert.Equal(0, f.gv.DataRowCount)
        f.SimpleButton1.PerformClick()
        Assert.DoesNotContain(f, xMain.MdiChildren)
        xMain.Close()
    End Sub

    ''' <summary>
    ''' fMain's message timer: an alert of action 1 or 4 whose condition holds writes one message
    ''' (4 already read, not popped up), once however often it runs; one that does not hold, one on
    ''' an empty field and actions 2 and 3 write none; at most five unread messages pop up.
    ''' </summary>
    <Fact>
    Public Sub OnlyHoldingAlertsBecomeMessagesOnceAndFivePopUp()
        Dim xMain As fMain = OpenMain()
        Sw.ExecSql("INSERT INTO tblSecurity (SID, Symbol, Price, MS_High, Y_Bid, lnkTypeID, lnkCurrencyID, lnkSourceID) VALUES " &
                   "(1, 'AAA', 50, NULL, NULL, 1, 1, 4), (2, 'BBB', 10, 12, NULL, 1, 1, 4)")
        Sw.ExecSql("INSERT INTO tblSecurityAlert (lnkSID, XField, XOp, XValue, XAction) VALUES " &
                   "(1, 'Price', '>', 40, 1), (1, 'Price', '<', 30, 1), (1, 'Y_Bid', '<', 5, 1), (1, 'MS_High', '>', 5, 4), " &
                   "(2, 'MS_High', '>=', 12, 4), (2, 'Price', '>', 5, 2), (2, 'Price', '>', 5, 3)")
        Dim xTick = Sub() Invoke(xMain.tmrMsg, GetType(Timer), "OnTick", EventArgs.Empty)
        xTick()
        xTick()
        Assert.Equal("Alert : AAA>50:0;Alert : BBB>=12:1", Scalar(AllAlerts))
        Assert.Equal("Alert : AAA>50", PopUps(xMain))

        ' seven unread messages: five pop up, and the user is told of the rest
        For Each xA In xMain.AlertControl1.AlertFormList.ToArray
            xA.Close()
        Next
        For i As Integer = 3 To 8
            Sw.ExecSql("INSERT INTO tblSecurity (SID, Symbol, Price, lnkTypeID, lnkCurrencyID, lnkSourceID) VALUES (" & i & ", 'S" & i & "', " & i & ", 1, 1, 4)")
            Sw.ExecSql("INSERT INTO tblSecurityAlert (lnkSID, XField, XOp, XValue, XAction) VALUES (" & i & ", 'Price', '>', 1, 1)")
        Next
        XtraMessageBox.Answers.Enqueue(DialogResult.OK)
        xTick()
        Assert.Equal(7L, Scalar("SELECT count(*) FROM tblMessage WHERE MOk=0"))
        Assert.Equal("Alert : AAA>50;Alert : S3>3;Alert : S4>4;Alert : S5>5;Alert : S6>6", PopUps(xMain))
        Assert.Equal("You have more then 5 messages.Please check Message List Form", XtraMessageBox.Shown.Last)
        xMain.Close()
    End Sub
End Class
