Imports System.Drawing
Imports System.Reflection
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' Securities: the list (Securities > Security(s)), the add/edit dialog, price alert definitions,
''' the symbol-change log and the grid layouts of fMain's Layout menu.
''' </summary>
Public Class SecurityTests

    ''' <summary>
    ''' Expected message when the list refuses to delete a security that has transactions; it is
    ''' compared character for character with the shown message, so it must stay exactly as written.
    ''' </summary>
    Private Const HasTransactions As String = "You can't delete security.There are relational transactions."

    ''' <summary>
    ''' Finds the first DataGridView inside the grid control and calls the named protected Control
    ''' method on it through reflection, passing e as the only argument; the On* handlers are not
    ''' public, so reflection is the only way to reach them. First throws if the grid holds no
    ''' DataGridView.
    ''' </summary>
    Private Shared Sub Raise(ByVal grd As GridControl, ByVal method As String, ByVal e As EventArgs)
        Dim xSurface As Control = grd.Controls.OfType(Of DataGridView)().First()
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(xSurface, New Object() {e})
    End Sub

    ''' <summary>
    ''' Runs the grid surface's own double-click handling, which the list forms treat as "open the
    ''' focused row".
    ''' </summary>
    Private Shared Sub DoubleClick(ByVal grd As GridControl)
        Raise(grd, "OnDoubleClick", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Sends a KeyDown for k to the grid surface, as the user pressing that key would.
    ''' </summary>
    Private Shared Sub PressKey(ByVal grd As GridControl, ByVal k As Keys)
        Raise(grd, "OnKeyDown", New KeyEventArgs(k))
    End Sub

    ''' <summary>
    ''' Like WithDialogs, for dialogs that open dialogs: each modal form, the innermost first, is handed
    ''' to onDialog once.
    ''' </summary>
    Private Shared Sub WithNestedDialogs(ByVal onDialog As Action(Of Form), ByVal body As Action)
        ' a timer does not tick again while its own tick runs, so each dialog being handled gets a
        ' timer of its own for the dialogs it opens
        Dim xBusy As New HashSet(Of Form)
        ' Declared before it is assigned, so the lambda can call xNew from inside its own Tick
        ' handler to start a timer for the next nesting level.
        Dim xNew As Func(Of Timer) = Nothing
        xNew = Function()
                   Dim xTimer As New Timer With {.Interval = 100}
                   AddHandler xTimer.Tick, Sub()
                                               ' Takes the last visible modal form not already
                                               ' being handled, so a dialog still inside onDialog
                                               ' is never handed over twice while its child is
                                               ' looked for.
                                               Dim xF As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(o) o.Modal AndAlso o.Visible AndAlso Not xBusy.Contains(o))
                                               ' No unhandled dialog yet: wait for the next tick,
                                               ' 100 ms later.
                                               If xF Is Nothing Then Exit Sub
                                               ' Marked busy before onDialog runs; otherwise the
                                               ' inner timer would find this same form again
                                               ' instead of the dialog it opens.
                                               xBusy.Add(xF)
                                               ' Created before onDialog, because this tick is
                                               ' blocked until onDialog returns; a dialog opened by
                                               ' onDialog (for example Add in the security dialog)
                                               ' can only be reached by this new timer.
                                               Dim xInner As Timer = xNew()
                                               Try
                                                   onDialog(xF)
                                               Finally
                                                   ' Disposed and unmarked even if onDialog throws, so
                                                   ' a failed handler cannot leave a timer ticking into
                                                   ' later tests.
                                                   xInner.Dispose()
                                                   xBusy.Remove(xF)
                                               End Try
                                           End Sub
                   xTimer.Start()
                   Return xTimer
               End Function
        ' The outermost timer looks for the first dialog that body opens; it is disposed once body
        ' returns.
        Dim xOuter As Timer = xNew()
        Try
            body()
        Finally
            xOuter.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' LocateByValue searches from row handle 0 for the first row whose field equals value; that
    ''' handle becomes the focused row, so the Delete buttons and double clicks that follow act on
    ''' that security.
    ''' </summary>
    Private Shared Sub Focus(ByVal gv As GridView, ByVal field As String, ByVal value As Object)
        gv.FocusedRowHandle = gv.LocateByValue(0, field, value)
    End Sub

    ''' <summary>AAA (stock, USD, sector 1, MetaStock) holds a transaction; BBB (bond, EUR, Yahoo) holds none.</summary>
    Private Shared Sub AddSecurities()
        ' Portfolio 1 exists only so the transaction below has a portfolio to refer to.
        Sw.ExecSql("INSERT INTO tblPortFolio (PFID, Portfolio, lnkCurID) VALUES (1, 'Main', 1)")
        ' AAA has no last update, while BBB has both a date and a source text; the price tooltip
        ' assertion reads that source text back.
        Sw.ExecSql("INSERT INTO tblSecurity (SID, Symbol, Description, Price, lnkTypeID, lnkCurrencyID, lnkSourceID, lnkSectorID, LastUpdate, LastUpdateSrc) " &
                   "VALUES (1, 'AAA', 'Alpha', 120, 1, 1, 1, 1, NULL, NULL), (2, 'BBB', 'Beta', 50, 2, 2, 2, NULL, '2024-03-01 10:30:00', 'Yahoo Finance')")
        ' This single transaction on SID 1 is what makes AAA undeletable later.
        Sw.ExecSql("INSERT INTO tblTransaction (lnkPFID, TDate, lnkSID, Quantity, Price, lnkActionID) VALUES (1, '2024-01-05', 1, 10, 100, 1)")
    End Sub

    ''' <summary>
    ''' Opens the list from the main form's menu and returns the instance held in
    ''' Forms.fSecurityList after Pump.
    ''' </summary>
    Private Shared Function OpenList(ByVal xMain As fMain) As fSecurityList
        xMain.bbiSecurityList.PerformClick()
        Pump()
        Return Forms.fSecurityList
    End Function

    ''' <summary>The tooltip the list shows over a cell.</summary>
    Private Shared Function ToolTip(ByVal f As fSecurityList, ByVal rowHandle As Integer, ByVal col As Columns.GridColumn) As String
        ' Maps a grid row handle and column to a point inside that cell on the surface, converts
        ' it to the grid control's coordinates and asks the tooltip controller what it would show
        ' there. The column is found through its Tag, which refers to the GridColumn. The row is
        ' found by hit-testing each displayed row until one yields rowHandle, so a row scrolled
        ' out of view makes First throw.
        Dim xSurface As DataGridView = f.grd.Controls.OfType(Of DataGridView)().First()
        Dim xCol As Integer = xSurface.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Tag Is col).Index
        Dim xRow As Integer = Enumerable.Range(0, xSurface.RowCount).First(Function(r) HandleAt(f, xSurface, xCol, r) = rowHandle)
        ' The point is 2 pixels inside the cell's top-left corner so it hits the cell rather than
        ' its border.
        Dim xRect As Rectangle = xSurface.GetCellDisplayRectangle(xCol, xRow, False)
        Dim xPt As Point = f.grd.PointToClient(xSurface.PointToScreen(New Point(xRect.X + 2, xRect.Y + 2)))
        Dim xInfo = f.ToolTipController1.RaiseGetActiveObjectInfo(f.grd, xPt)
        ' No tooltip for that point gives an empty string rather than Nothing.
        Return If(xInfo Is Nothing, "", xInfo.Text)
    End Function

    ''' <summary>
    ''' Hit-tests 2 pixels inside displayed row r, column c, and returns the GridView row handle
    ''' found there; display order and row handles differ once the grid is sorted.
    ''' </summary>
    Private Shared Function HandleAt(ByVal f As fSecurityList, ByVal s As DataGridView, ByVal c As Integer, ByVal r As Integer) As Integer
        Dim xRect As Rectangle = s.GetCellDisplayRectangle(c, r, False)
        Return f.gv.CalcHitInfo(f.grd.PointToClient(s.PointToScreen(New Point(xRect.X + 2, xRect.Y + 2)))).RowHandle
    End Function

    ''' <summary>
    ''' The list shows the securities with their lookups, marks those with alerts, shows the last
    ''' update over the price; New adds one and focuses it, a double click opens the focused one,
    ''' Delete removes one after Yes and refuses one that has transactions.
    ''' </summary>
    <Fact>
    Public Sub SecurityListShowsAddsOpensAndDeletes()
        Dim xMain As fMain = OpenMain()
        AddSecurities()
        ' Both securities get the same "Price > 100" alert, so only their prices (120 and 50)
        ' decide which alert holds.
        Sw.ExecSql("INSERT INTO tblSecurityAlert (lnkSID, XField, XOp, XValue, XAction) VALUES (1, 'Price', '>', 100, 2), (2, 'Price', '>', 100, 2)")
        Dim f As fSecurityList = OpenList(xMain)
        ' Only AAA and BBB exist; the portfolio row adds none.
        Assert.Equal(2, f.gv.DataRowCount)
        Focus(f.gv, "Symbol", "BBB")
        Dim xH As Integer = f.gv.FocusedRowHandle
        ' BBB's lookup ids 2, 2, 2 must be shown as display names, not as numbers.
        Dim xCells As String = String.Join("|", {f.collnkTypeID, f.collnkCurrencyID, f.collnkSourceID}.Select(Function(c) f.gv.GetRowCellDisplayText(xH, c)))
        Assert.Equal("Bond|EUR|Yahoo Finance", xCells)
        Assert.Equal("Stock", f.gv.GetRowCellDisplayText(f.gv.LocateByValue(0, "Symbol", "AAA"), f.collnkTypeID))
        ' AAA's alert holds (120 > 100), BBB's does not
        Assert.Equal("2,1", Scalar("SELECT group_concat(AlertH) FROM (SELECT AlertH FROM tblSecurity ORDER BY SID)").ToString)
        ' BBB has a LastUpdateSrc, so the price cell's tooltip names that source in parentheses;
        ' the date part that follows is not checked.
        Assert.StartsWith("Last Updated (Yahoo Finance) : ", ToolTip(f, xH, f.colPrice))
        ' Over the symbol cell the tooltip is the description.
        Assert.Equal("Beta", ToolTip(f, xH, f.colSymbol))

        ' Only the four fields the dialog requires are filled; OK must save and close it.
        WithDialogs(Sub(d)
                        Dim xS As fSecurity = d
                        xS.Symbol.Text = "CCC"
                        xS.lnkTypeID.EditValue = 3L
                        xS.lnkCurrencyID.EditValue = 1L
                        xS.lnkSourceID.EditValue = 4L
                        xS.btnOK.PerformClick()
                    End Sub, Sub() f.btnAppendSecurity.PerformClick())
        ' The new security appears in the list without reopening it and becomes the focused row.
        Assert.Equal(3, f.gv.DataRowCount)
        Assert.Equal("CCC", f.gv.GetFocusedRowCellValue(f.colSymbol))

        Focus(f.gv, "Symbol", "BBB")
        Dim xOpened As String = ""
        WithDialogs(Sub(d)
                        xOpened = CType(d, fSecurity).Symbol.Text
                        ' Cancel closes the dialog, so the double click only proves which security
                        ' was opened.
                        CType(d, fSecurity).btnCancel.PerformClick()
                    End Sub, Sub() DoubleClick(f.grd))
        Assert.Equal("BBB", xOpened)

        Focus(f.gv, "Symbol", "AAA")
        ' OK is queued to dismiss the refusal message; AAA is refused because of its transaction.
        XtraMessageBox.Answers.Enqueue(DialogResult.OK)
        f.btnDeleteSecurity.PerformClick()
        Assert.Equal(HasTransactions, XtraMessageBox.Shown.Last)
        Focus(f.gv, "Symbol", "BBB")
        ' No keeps all three rows (AAA, BBB and the CCC added above).
        XtraMessageBox.Answers.Enqueue(DialogResult.No)
        f.btnDeleteSecurity.PerformClick()
        Assert.Equal(3L, Scalar("SELECT count(*) FROM tblSecurity"))
        ' Yes deletes BBB, which has no transactions; its alert row does not block the deletion.
        XtraMessageBox.Answers.Enqueue(DialogResult.Yes)
        f.btnDeleteSecurity.PerformClick()
        Assert.Equal("AAA,CCC", Scalar("SELECT group_concat(Symbol) FROM (SELECT Symbol FROM tblSecurity ORDER BY Symbol)").ToString)
        ' The grid is refreshed to the two remaining rows as well.
        Assert.Equal(2, f.gv.DataRowCount)
        xMain.Close()
    End Sub

    ''' <summary>
    ''' Every field of the dialog is saved and loaded back; a changed symbol is logged in
    ''' tblSecurityChanges; Cancel leaves the data file as it was.
    ''' </summary>
    <Fact>
    Public Sub SecurityDialogSavesEveryFieldAndLogsASymbolChange()
        Dim xMain As fMain = OpenMain()
        Dim f As fSecurityList = OpenList(xMain)
        ' Every editable field is set to a distinct value, so a field saved into the wrong column
        ' shows up in the comparison below.
        WithDialogs(Sub(d)
                        Dim xS As fSecurity = d
                        xS.Symbol.Text = "GOV"
                        xS.Description.Text = "Government bond"
                        xS.lnkTypeID.EditValue = 2L
                        xS.lnkCurrencyID.EditValue = 2L
                        xS.lnkSourceID.EditValue = 3L
                        xS.Price.EditValue = 101.5D
                        xS.PriceFactor.EditValue = 0.01D
                        xS.FixPrice.Checked = True
                        xS.Interest.EditValue = 4.25D
                        xS.PaymentDate.EditValue = #6/30/2024#
                        xS.ExpirationDate.EditValue = #6/30/2030#
                        xS.lnkSectorID.EditValue = 2L
                        xS.lnkSizeID.EditValue = 1L
                        xS.lnkStyleID.EditValue = 1L
                        xS.lnkRegID.EditValue = 1L
                        xS.GrID.EditValue = 7D
                        xS.Note.Text = "long"
                        xS.SymbolM.Text = "GOVM"
                        xS.MS_ForVal.EditValue = 2L
                        xS.tLocation.Text = "/data/ms"
                        xS.DescriptionM.Text = "Gov M"
                        xS.SymbolY.Text = "GOV.Y"
                        xS.DescriptionY.Text = "Gov Y"
                        xS.btnOK.PerformClick()
                    End Sub, Sub() f.btnAppendSecurity.PerformClick())
        Dim xSID As Long = Scalar("SELECT SID FROM tblSecurity WHERE Symbol='GOV'")
        ' Sw.SwTblID for tblSecurity must return the SID just created.
        Assert.Equal(xSID, Sw.SwTblID("tblSecurity"))
        ' The columns are joined with '|' in SQL. In SQLite a NULL in any column makes the whole
        ' concatenation NULL, so the match also proves every column was written. tLocation is
        ' stored in the Location column.
        Dim xSaved As String = Scalar("SELECT " & String.Join(" || '|' || ", {"Description", "lnkTypeID", "lnkCurrencyID", "lnkSourceID", "Price", "PriceFactor", "FixPrice", "Interest",
            "PaymentDate", "ExpirationDate", "lnkSectorID", "lnkSizeID", "lnkStyleID", "lnkRegID", "GrID", "Note", "SymbolM", "MS_ForVal", "Location",
            "DescriptionM", "SymbolY", "DescriptionY"}) & " FROM tblSecurity WHERE SID=" & xSID).ToString
        ' FixPrice is stored as 1, and both dates as "yyyy-MM-dd HH:mm:ss" with a zero time.
        Assert.Equal("Government bond|2|2|3|101.5|0.01|1|4.25|2024-06-30 00:00:00|2030-06-30 00:00:00|2|1|1|1|7|long|GOVM|2|/data/ms|Gov M|GOV.Y|Gov Y", xSaved)

        ' opened again: the fields are loaded; a new symbol is logged, Cancel keeps the row
        Dim xLoaded As String = ""
        ' GOV is the only security, so the double click opens it.
        WithDialogs(Sub(d)
                        Dim xS As fSecurity = d
                        xLoaded = String.Join("|", xS.Description.Text, xS.lnkTypeID.EditValue, xS.Price.EditValue, xS.FixPrice.Checked, xS.SymbolY.Text, CDate(xS.ExpirationDate.EditValue).Year)
                        ' The symbol changes from GOV to GOV2 before OK, which must add one row to
                        ' the change log.
                        xS.Symbol.Text = "GOV2"
                        xS.btnOK.PerformClick()
                    End Sub, Sub() DoubleClick(f.grd))
        Assert.Equal("Government bond|2|101.5|True|GOV.Y|2030", xLoaded)
        Assert.Equal("GOV>GOV2:" & xSID, Scalar("SELECT ExSymbol || '>' || NewSymbol || ':' || lnkSID FROM tblSecurityChanges").ToString)
        ' The symbol and price are both changed, then cancelled: neither the security nor the log
        ' may change.
        WithDialogs(Sub(d)
                        Dim xS As fSecurity = d
                        xS.Symbol.Text = "GOV3"
                        xS.Price.EditValue = 1D
                        xS.btnCancel.PerformClick()
                    End Sub, Sub() DoubleClick(f.grd))
        Assert.Equal("GOV2 101.5", Scalar("SELECT Symbol || ' ' || Price FROM tblSecurity").ToString)
        Assert.Equal(1L, Scalar("SELECT count(*) FROM tblSecurityChanges"))
        xMain.Close()
    End Sub

    ''' <summary>
    ''' OK refuses an empty symbol, type, currency or source and a symbol another security has (in
    ''' any case), keeping the dialog open; a security keeps its own symbol on edit.
    ''' </summary>
    <Fact>
    Public Sub SecurityDialogRefusesEmptyFieldsAndDuplicateSymbols()
        Dim xMain As fMain = OpenMain()
        AddSecurities()
        Dim f As fSecurityList = OpenList(xMain)
        Dim xShown As New List(Of String)
        WithDialogs(Sub(d)
                        Dim xS As fSecurity = d
                        ' Queues OK for whatever warning appears and presses OK. A disposed dialog
                        ' means it saved; otherwise the last warning is recorded.
                        Dim xTry = Sub()
                                       XtraMessageBox.Answers.Enqueue(DialogResult.OK)
                                       xS.btnOK.PerformClick()
                                       xShown.Add(If(xS.IsDisposed, "saved", XtraMessageBox.Shown.Last))
                                   End Sub
                        ' Each try below fills one more required field, so the warning moves on
                        ' from Symbol to Type, Currency and Source in turn.
                        xTry()
                        ' Lower-case "bbb" against the existing BBB: the last try expects the
                        ' duplicate warning, so the check ignores case.
                        xS.Symbol.Text = "bbb"
                        xTry()
                        xS.lnkTypeID.EditValue = 1L
                        xTry()
                        xS.lnkCurrencyID.EditValue = 1L
                        xTry()
                        xS.lnkSourceID.EditValue = 4L
                        xTry()
                        ' "saved" never appears in the expected list, so the dialog stayed open
                        ' through all five refusals; Cancel closes it without a new row.
                        xS.btnCancel.PerformClick()
                    End Sub, Sub() f.btnAppendSecurity.PerformClick())
        Assert.Equal({"Please Enter Symbol", "Please Enter Type", "Please Enter Currency", "Please Enter Update Source", "Symbol already exists! Can't duplicate."}, xShown)
        Assert.Equal(2L, Scalar("SELECT count(*) FROM tblSecurity"))

        Focus(f.gv, "Symbol", "BBB")
        ' BBB is saved with its own symbol unchanged: no duplicate warning, and no change-log row
        ' because the symbol is the same.
        WithDialogs(Sub(d)
                        Dim xS As fSecurity = d
                        xS.Description.Text = "Beta 2"
                        xS.btnOK.PerformClick()
                    End Sub, Sub() DoubleClick(f.grd))
        Assert.Equal("Beta 2", Scalar("SELECT Description FROM tblSecurity WHERE SID=2"))
        Assert.Equal(0L, Scalar("SELECT count(*) FROM tblSecurityChanges"))
        xMain.Close()
    End Sub

    ''' <summary>
    ''' The dialog's alerts list opens fSecurityAlert: a new alert and an edit are saved with field,
    ''' operator, value and action, Cancel discards, Delete removes after Yes; cancelling the
    ''' security dialog puts its alerts back as they were.
    ''' </summary>
    <Fact>
    Public Sub PriceAlertsAreAddedEditedAndDeleted()
        Dim xMain As fMain = OpenMain()
        AddSecurities()
        Dim f As fSecurityList = OpenList(xMain)
        Focus(f.gv, "Symbol", "BBB")
        ' Lists BBB's alerts as field, operator, value and action, in AlertID order, separated by
        ' ';'; ifnull gives "" when there are none.
        Dim xAlerts As String = "SELECT ifnull(group_concat(a, ';'), '') FROM (SELECT XField || XOp || XValue || ':' || XAction AS a FROM tblSecurityAlert WHERE lnkSID=2 ORDER BY AlertID)"
        Dim xSteps As New List(Of String)
        Dim xN As Integer = 0
        ' The outer dialog is fSecurity; each Add or Edit it presses opens an fSecurityAlert,
        ' which the nested timer hands to this same handler and which xN tells apart.
        WithNestedDialogs(Sub(d)
                        If TypeOf d Is fSecurityAlert Then
                            Dim xA As fSecurityAlert = d
                            xN += 1
                            Select Case xN
                                Case 1
                                    ' Case 1, the first Add. The alert is stored at once, as
                                    ' "Y_Bid" with action 4, while the form shows "Yh.Bid" and
                                    ' "Message List Only".
                                    xA.XField.Text = "Yh.Bid" : xA.XOp.Text = "<" : xA.XValue.EditValue = 12.5D : xA.XAction.Text = "Message List Only"
                                    xA.btnOK.PerformClick()
                                Case 2
                                    ' Case 2, the second Add, is cancelled, so the stored alerts
                                    ' stay as after case 1.
                                    xA.XField.Text = "MStk.High" : xA.XValue.EditValue = 99D
                                    xA.btnCancel.PerformClick()
                                Case 3
                                    ' Case 3, the edit, records what the form loads: the display
                                    ' texts, not the stored codes.
                                    xSteps.Add(xA.XField.Text & xA.XOp.Text & xA.XValue.EditValue & ":" & xA.XAction.Text)
                                    xA.XOp.Text = ">=" : xA.XValue.EditValue = 20D : xA.XAction.Text = "PopUp to Top"
                                    xA.btnOK.PerformClick()
                            End Select
                            xSteps.Add(Scalar(xAlerts).ToString)
                            ' An alert dialog must not fall through to the fSecurity handling
                            ' below.
                            Exit Sub
                        End If
                        Dim xS As fSecurity = d
                        xS.xtc.SelectedTabPage = xS.tpAlerts
                        xS.btnAlertAdd.PerformClick()
                        xS.btnAlertAdd.PerformClick()
                        xSteps.Add("rows " & xS.gvAlert.RowCount)
                        xSteps.Add(CStr(xS.gvAlert.GetFocusedRowCellValue(xS.colXField)))
                        xS.btnAlertEdit.PerformClick()
                        xS.btnOK.PerformClick()
                    End Sub, Sub() DoubleClick(f.grd))
        ' The expected steps are: after case 1, after case 2, the alert grid's row count and
        ' focused field, the loaded texts and the stored row after the edit. The stored row shows
        ' the operator, 20 as "20.0" and action code 1.
        Assert.Equal({"Y_Bid<12.5:4", "Y_Bid<12.5:4", "rows 1", "Y_Bid", "Yh.Bid<12.5:Message List Only", "Y_Bid>=20.0:1"}, xSteps)
        xSteps.Clear()

        WithNestedDialogs(Sub(d)
                        Dim xS As fSecurity = d
                        xS.xtc.SelectedTabPage = xS.tpAlerts
                        ' Yes confirms deleting the focused alert; it is gone from both the grid
                        ' and the table before the dialog closes.
                        XtraMessageBox.Answers.Enqueue(DialogResult.Yes)
                        xS.btnAlertDelete.PerformClick()
                        xSteps.Add(xS.gvAlert.RowCount & " " & Scalar(xAlerts).ToString)
                        ' Cancelling the security dialog restores the deleted alert, as the
                        ' assertion after it checks.
                        xS.btnCancel.PerformClick()
                    End Sub, Sub() DoubleClick(f.grd))
        Assert.Equal({"0 "}, xSteps)
        Assert.Equal("Y_Bid>=20.0:1", Scalar(xAlerts))
        xMain.Close()
    End Sub

    ''' <summary>
    ''' The symbol-change log lists the changes; the button deletes the focused one after Yes, the
    ''' Del key deletes one, Delete all clears the log after Yes.
    ''' </summary>
    <Fact>
    Public Sub SymbolChangeLogDeletesOneOrAll()
        Dim xMain As fMain = OpenMain()
        AddSecurities()
        ' Three changes, two for AAA and one for BBB; the log is listed by ExSymbol.
        Sw.ExecSql("INSERT INTO tblSecurityChanges (ChangeDate, lnkSID, ExSymbol, NewSymbol) VALUES " &
                   "('2024-01-01 10:00:00', 1, 'A1', 'A2'), ('2024-02-01 10:00:00', 1, 'A2', 'AAA'), ('2024-03-01 10:00:00', 2, 'B1', 'BBB')")
        xMain.bbiSecurityChanges.PerformClick()
        Pump()
        Dim f As fSecurityChanges = Forms.fSecurityChanges
        Assert.Equal(3, f.gv.DataRowCount)
        Dim xLeft As String = "SELECT ifnull(group_concat(ExSymbol), '') FROM (SELECT ExSymbol FROM tblSecurityChanges ORDER BY ChangeID)"

        Focus(f.gv, "ExSymbol", "A2")
        ' No keeps every row; Yes then removes only the focused A2.
        XtraMessageBox.Answers.Enqueue(DialogResult.No)
        f.btnDeleteSecurity.PerformClick()
        Assert.Equal("A1,A2,B1", Scalar(xLeft))
        XtraMessageBox.Answers.Enqueue(DialogResult.Yes)
        f.btnDeleteSecurity.PerformClick()
        Assert.Equal("A1,B1", Scalar(xLeft))

        Focus(f.gv, "ExSymbol", "B1")
        ' No answer is queued before the Del key, yet B1 is deleted.
        PressKey(f.grd, Keys.Delete)
        Assert.Equal("A1", Scalar(xLeft))
        Assert.Equal(1, f.gv.DataRowCount)

        XtraMessageBox.Answers.Enqueue(DialogResult.No)
        ' SimpleButton2 is Delete all: No keeps A1, Yes empties the log table and the grid.
        f.SimpleButton2.PerformClick()
        Assert.Equal("A1", Scalar(xLeft))
        XtraMessageBox.Answers.Enqueue(DialogResult.Yes)
        f.SimpleButton2.PerformClick()
        Assert.Equal("", Scalar(xLeft))
        Assert.Equal(0, f.gv.DataRowCount)
        xMain.Close()
    End Sub

    Private Shared Function LayoutItem(ByVal xMain As fMain, ByVal caption As String) As DevExpress.XtraBars.BarItem
        ' Finds the Layout menu item with the exact caption among the menu's links; saved layouts
        ' appear there under their own names. First throws if there is none.
        Return xMain.mnuLayout.ItemLinks.Cast(Of DevExpress.XtraBars.BarItemLink).Select(Function(l) l.Item).First(Function(i) i.Caption = caption)
    End Function

    ''' <summary>Answers the program's MsgBox with Yes and its InputBox with the text.</summary>
    Private Shared Sub AnswerBox(ByVal d As Form, ByVal text As String)
        ' Collects the form and all its nested controls depth first, so the text box and buttons
        ' are found however deeply they are nested.
        Dim xAll As New List(Of Control)
        Dim xAdd As Action(Of Control) = Sub(c)
                                              xAll.Add(c)
                                              For Each xC As Control In c.Controls
                                                  xAdd(xC)
                                              Next
                                          End Sub
        xAdd(d)
        ' Only the input box has a text box; the message box has none, so the text is then
        ' ignored.
        Dim xText As TextBox = xAll.OfType(Of TextBox).FirstOrDefault
        If xText IsNot Nothing Then xText.Text = text
        ' The '&' of a mnemonic is stripped before the caption is compared, and the first button
        ' reading Yes or OK is clicked.
        xAll.OfType(Of Button).First(Function(b) {"Yes", "OK"}.Contains(b.Text.Replace("&", ""))).PerformClick()
    End Sub

    Private Shared Function Layout(ByVal f As fSecurityList) As String
        ' Width, visibility, order and sort of three columns as one string, so a layout can be
        ' compared in a single assertion.
        Return String.Join(" ", f.colPrice.Width, f.colNote.Visible, f.colSymbol.VisibleIndex, f.colSymbol.SortOrder)
    End Function

    ''' <summary>
    ''' Layout menu of the security list: Save as stores the grid's layout under a name, choosing it
    ''' restores column width, visibility, order and sort, Reset returns to the form's own layout,
    ''' Default applies it when the list opens, Delete removes it in fGrdLyt.
    ''' </summary>
    <Fact>
    Public Sub GridLayoutsAreSavedChosenDefaultedResetAndDeleted()
        Dim xMain As fMain = OpenMain()
        AddSecurities()
        Dim f As fSecurityList = OpenList(xMain)
        ' Before any layout is saved the menu holds these four fixed items, in this order.
        Assert.Equal({"Reset", "Default", "Save as", "Delete"}, xMain.mnuLayout.ItemLinks.Cast(Of DevExpress.XtraBars.BarItemLink).Select(Function(l) l.Item.Caption))
        ' The form's own layout, kept so Reset can be checked against it.
        Dim xOwn As String = Layout(f)
        f.colPrice.Width = 150
        f.colNote.Visible = False
        f.colSymbol.VisibleIndex = 0
        f.colSymbol.SortOrder = DevExpress.Data.ColumnSortOrder.Descending
        Dim xWide As String = Layout(f)
        ' Each of the four changed properties must be read back.
        Assert.Equal("150 False 0 Descending", xWide)
        ' Save as asks for a name; AnswerBox confirms each dialog that opens and types "Wide" into
        ' the one with a text box.
        WithDialogs(Sub(d) AnswerBox(d, "Wide"), Sub() LayoutItem(xMain, "Save as").PerformClick())
        ' Saved for this form's grd grid and not yet the default (Def 0).
        Assert.Equal("fSecurityList grd 0", Scalar("SELECT Frm || ' ' || Grd || ' ' || Def FROM sysGrdLyt WHERE UserLabel='Wide'").ToString)
        ' Sorted descending by symbol, BBB comes first.
        Assert.Equal("BBB", f.gv.GetRowCellValue(0, f.colSymbol))

        ' Reset brings back the form's own layout and its order, with AAA first.
        LayoutItem(xMain, "Reset").PerformClick()
        Assert.Equal(xOwn, Layout(f))
        Assert.Equal("AAA", f.gv.GetRowCellValue(0, f.colSymbol))
        ' The saved layout is now a menu item of its own, and choosing it reapplies all four
        ' properties.
        LayoutItem(xMain, "Wide").PerformClick()
        Assert.Equal(xWide, Layout(f))

        ' Yes confirms making the current layout the default; OK dismisses the message that
        ' follows.
        XtraMessageBox.Answers.Enqueue(DialogResult.Yes)
        XtraMessageBox.Answers.Enqueue(DialogResult.OK)
        LayoutItem(xMain, "Default").PerformClick()
        Assert.Equal("Layout set as default!", XtraMessageBox.Shown.Last)
        Assert.True(CBool(Scalar("SELECT Def FROM sysGrdLyt WHERE UserLabel='Wide'")))
        ' Reopening the list must apply the default layout without any menu action.
        f.Close()
        f = OpenList(xMain)
        Assert.Equal(xWide, Layout(f))

        Dim xListed As String = ""
        WithNestedDialogs(Sub(d)
                              Dim xL As fGrdLyt = d
                              ' The layout list shows the one saved name.
                              xListed = xL.Lst.Text
                              ' Yes confirms deleting the selected layout and OK dismisses the
                              ' message after it; the dialog is then closed by hand.
                              XtraMessageBox.Answers.Enqueue(DialogResult.Yes)
                              XtraMessageBox.Answers.Enqueue(DialogResult.OK)
                              xL.cmdSil.PerformClick()
                              xL.Close()
                          End Sub, Sub() LayoutItem(xMain, "Delete").PerformClick())
        Assert.Equal("Wide", xListed)
        ' Deleting the only layout empties sysGrdLyt, default flag and all.
        Assert.Equal(0L, Scalar("SELECT count(*) FROM sysGrdLyt"))
        xMain.Close()
    End Sub
End Class
