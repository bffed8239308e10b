' Keeps the exchange-rate table shown in grd. It fills DsXRate through TblXRateTableAdapter and
' lets the user add, edit and delete rates, either through the fXRateE dialog or through direct
' delete calls. It also saves, loads and picks a default among named grid layouts stored in
' sysGrdLyt. Rates are refreshed from Yahoo Finance or MetaStock through fMain, on demand or
' automatically: Timer1 triggers the download and Timer2 drives a countdown held in KalanSure.
' Activated and Deactivate add and remove the same export handlers and status items on fMain as a
' pair, so the main window's shared menu acts on this form only while it is active. After a
' change, DataRefresh restores the grid position and OtherFormRefresh reloads other open forms
' that show rate data.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid

Public Class fXRate
    ''' <summary>
    ''' Countdown of Timer2 ticks left until the next automatic download; pStop_Click sets it to
    ''' AU_Time * 60 and Timer2_Tick lowers it by one per tick, stopping at zero.
    ''' </summary>
    Private KalanSure As Long
    ''' <summary>
    ''' Grid layout captured in Load before any saved layout is applied, so that the "Reset" menu
    ''' item (GrdLayoutDef) can return to it.
    ''' </summary>
    Public xLayoutString As String = ""
    ''' <summary>
    ''' GLID, as text, of the layout last loaded, saved or found as default; "0" or "" means none,
    ''' and GrdLayoutDefault refuses to act in that case.
    ''' </summary>
    Dim SelLayout As String = ""
    ''' <summary>
    ''' Public so the rate dialog can pass back the name of a newly added rate; this form only ever
    ''' clears it, before and after NR_Click shows the dialog.
    ''' </summary>
    Public xNewXR As String = ""
    ''' <summary>
    ''' Visible column indexes that a dragged column may not be dropped on; gv_DragObjectOver
    ''' re-reads both from the current layout before using them, so these starting values are
    ''' overwritten before use.
    ''' </summary>
    Dim inxPS As Long = 4, inxSY As Long = 5
    ''' <summary>
    ''' Stays False until Load has finished, so the no-internet message in pStop_Click is not shown
    ''' during the initial call from Load.
    ''' </summary>
    Dim xLoad As Boolean = False

    Private Sub fXRate_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' The layout menu on fMain is rebuilt on each activation, so it lists this form's saved
        ' layouts rather than another form's.
        MasterMenuUpdate(True)
        MasterMenu()
        fMain.bsiUS.Visibility = BarItemVisibility.Always
        fMain.bsiUA.Visibility = BarItemVisibility.Always
        fMain.bsiStop.Visibility = BarItemVisibility.Always
        fMain.mnuExport.Visibility = BarItemVisibility.Always
        ' These four handlers are removed again in fXRate_Deactivate; without that pairing, each
        ' activation would stack one more handler and a single click would export several times.
        AddHandler fMain.bbiXLS.ItemClick, AddressOf OnXLSClick
        AddHandler fMain.bbixlsx.ItemClick, AddressOf OnXLSXClick
        AddHandler fMain.bbiPdf.ItemClick, AddressOf OnPDFClick
        AddHandler fMain.bbiHtml.ItemClick, AddressOf OnHTMLClick
        ' Date preferences are re-read on every activation, so a change made elsewhere shows the
        ' next time the form gains focus.
        TDate_Format()
    End Sub

    Private Sub TDate_Format()
        Try
            ' Builds a .NET custom date pattern for pDate from four sysPref settings: order,
            ' layout, separator and year width. Example: "DD MM YY", "XX/XX/XX", "." and "4 Digit"
            ' give "dd MM yyyy", then "dd.MM.yyyy"; with "XXXXXX" the result is "ddMMyyyy".
            Dim xSQL As String, TDO As String, TDF As String, TDS As String, TYF As String, xip As String
            TDO = "MM DD YY" : TDF = "XX/XX/XX" : TDS = "." : TYF = "4 Digit" ' rafdan
            xSQL = "Select F_DateOrder,F_DateFormat,F_DateSeparator,F_YearFormat from sysPref"
            Dim dt As DataTable = ExecSqlDT(xSQL)
            If dt.Rows.Count > 0 Then
                ' Only the first sysPref row is read, and an empty column keeps the default set
                ' above.
                If Not dt.Rows(0)(0).ToString.Equals("") Then TDO = dt.Rows(0)(0)
                If Not dt.Rows(0)(1).ToString.Equals("") Then TDF = dt.Rows(0)(1)
                If Not dt.Rows(0)(2).ToString.Equals("") Then TDS = dt.Rows(0)(2)
                If Not dt.Rows(0)(3).ToString.Equals("") Then TYF = dt.Rows(0)(3)
            End If
            ' In .NET custom formats a bare "/" is replaced by the culture's date separator, so it
            ' is escaped to "\/" to print a literal slash; "DD MM YY" with "/" then gives
            ' "dd\/MM\/yyyy".
            If TDS.Equals("/") Then TDS = "\/"
            xip = ""
            If TYF = "4 Digit" Then
                Select Case TDO
                    Case "MM DD YY"
                        xip = "MM dd yyyy"
                    Case "DD MM YY"
                        xip = "dd MM yyyy"
                    Case "YY MM DD"
                        xip = "yyyy MM dd"
                    Case "DD MMM YY"
                        xip = "dd MMM yyyy"
                End Select
                ' If the order value matched none of the cases, xip is still empty here and the
                ' Replace calls leave it empty.
                Select Case TDF
                    Case "XX/XX/XX"
                        xip = xip.Replace(" ", TDS)
                    Case "XX XX XX"
                        xip = xip
                    Case "XXXXXX"
                        xip = xip.Replace(" ", "")
                End Select
            Else
                Select Case TDO
                    Case "MM DD YY"
                        xip = "MM dd yy"
                    Case "DD MM YY"
                        xip = "dd MM yy"
                    Case "YY MM DD"
                        xip = "yy MM dd"
                    Case "DD MMM YY"
                        xip = "dd MMM yy"
                End Select
                Select Case TDF
                    Case "XX/XX/XX"
                        xip = xip.Replace(" ", TDS)
                    Case "XX XX XX"
                        xip = xip
                    Case "XXXXXX"
                        xip = xip.Replace(" ", "")
                End Select
            End If
            ' The display and edit formats get the same pattern, so the text typed in pDate
            ' matches the text it shows.
            pDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            pDate.Properties.DisplayFormat.FormatString = xip
            pDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            pDate.Properties.EditFormat.FormatString = xip
        Catch ex As Exception
            SwHata(ex)
        End Try
    End Sub

    Private Sub fXRate_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        Try
            ' Any half-finished cell edit is cancelled rather than saved, so nothing is written to
            ' the row while the form is inactive.
            If gv.IsEditing Then
                If Not gv.ActiveEditor Is Nothing Then gv.ActiveEditor.Hide()
                gv.CancelUpdateCurrentRow()
            End If
            MasterMenuUpdate(False)
            fMain.bsiUS.Visibility = BarItemVisibility.Never
            fMain.bsiUA.Visibility = BarItemVisibility.Never
            fMain.bsiStop.Visibility = BarItemVisibility.Never
            fMain.mnuExport.Visibility = BarItemVisibility.Never
            RemoveHandler fMain.bbiXLS.ItemClick, AddressOf OnXLSClick
            RemoveHandler fMain.bbixlsx.ItemClick, AddressOf OnXLSXClick
            RemoveHandler fMain.bbiPdf.ItemClick, AddressOf OnPDFClick
            RemoveHandler fMain.bbiHtml.ItemClick, AddressOf OnHTMLClick
            ' pStart being visible means automatic updating is running (clicking it stops the
            ' timers), so leaving the form while Yahoo Finance is selected stops the automatic
            ' download.
            If cUpdate.Text.Equals("Yahoo Finance") And pStart.Visible Then pStart_Click(sender, e)
        Catch ex As Exception
            SwHata(ex)
        End Try

    End Sub

    Private Sub fXRate_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        fMain.bsiTime.Caption = ""
        fMain.bsiDownload.Caption = ""
        fMain.bsiTime.Visibility = BarItemVisibility.Never
        fMain.bsiDownload.Visibility = BarItemVisibility.Never
        fMain.bsiStop.Visibility = BarItemVisibility.Never
        fMain.bsiStart.Visibility = BarItemVisibility.Never
    End Sub

    Private Sub fXRate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Data is loaded before the grid is formatted and before the layout is captured and
            ' restored.
            DataRefresh()
            Dim xpres As String
            SwFormatGrid(grd, gv, imageCollection1, True)
            grd.UseEmbeddedNavigator = False
            SwGrdCmb(grd, gv, 9, "Select SourceID,SourceName from tblSource where SourceID>2 order by SourceName", "SourceID", "SourceName", "Source", False, "", "")
            ' The decimal setting feeds a .NET "n" format: a value of "6" gives "n6", six decimals
            ' with group separators; an empty value falls back to four decimals.
            xpres = Dlookup("XR_DisplayDecPresion", "sysPref", "PrefID=1").ToString
            If xpres.Equals("") Then
                colXRUSD.DisplayFormat.FormatString = "n4"
            Else
                colXRUSD.DisplayFormat.FormatString = "n" & xpres
            End If
            ' Captured before the saved default layout is applied, so Reset returns to the layout
            ' the form was designed with.
            xLayoutString = SwParseLayout(gv)
            ' cIntX turns a missing row into 0, so SelLayout becomes "0" when this form and grid
            ' have no default layout.
            SelLayout = cIntX(ExecSqlScalar("Select GLID from sysGrdLyt where Frm='" & Me.Name & "' and Grd='" & grd.Name & "' and Def=1")).ToString
            If Not SelLayout.Equals("0") Then SwLoadGridLayoutByID(gv, SelLayout)
            ' Starts or stops automatic updating according to AU_Type; xLoad is still False here,
            ' so a missing connection does not raise a message box during load.
            pStop_Click(sender, e)
            If QUAMENO_isDemo Then
                Me.btnAppendSecurity.Visible = False
                Me.btnDeleteSecurity.Visible = False
            End If
            xLoad = True
        Catch ex As Exception
            SwHata(ex)
        End Try
    End Sub

    Private Sub gv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gv.KeyDown
        Dim v As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If e.KeyCode = Keys.Delete Then
            ' XRIDs 1 through 30 are protected from deletion; both this key handler and DEL_Click
            ' apply the same range.
            Dim xid As Long = CLng(gv.GetRowCellValue(gv.FocusedRowHandle, colXRID))
            If xid >= 1 And xid <= 30 Then
                SwMsgE("System X-Rate can't be deleted!")
            Else
                If DevExpress.XtraEditors.XtraMessageBox.Show("Confirm Delete?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    ' The row is removed from the bound table first, then Update sends the
                    ' deletion to the database through the adapter and AcceptChanges clears the
                    ' row states. This differs from DEL_Click, which deletes by key and then
                    ' refills.
                    v.DeleteRow(v.FocusedRowHandle)
                    Me.Validate()
                    TblXRateBindingSource.EndEdit()
                    TblXRateTableAdapter.Update(Me.DsXRate)
                    DsXRate.AcceptChanges()
                    ' Other forms that list rates are reloaded so they stop showing the deleted
                    ' rate.
                    OtherFormRefresh()
                End If
            End If
        End If
    End Sub

    Private Sub gv_RowCellStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gv.RowCellStyle
        ' The auto filter row is tinted. The USD check runs second, so its colour wins.
        If e.RowHandle = GridControl.AutoFilterRowHandle Then e.Appearance.BackColor = System.Drawing.Color.LightBlue
        If cIntX(gv.GetRowCellValue(e.RowHandle, colXRID)) = 1 Then e.Appearance.BackColor = System.Drawing.Color.Salmon
    End Sub

    Private Sub OtherFormRefresh()
        ' Each form is refreshed only if IsLoaded reports it open.
        If IsLoaded("fTransaction") Then fTransaction.DataRefresh()
        If IsLoaded("fSecurity") Then fSecurity.FormComboData()
        If IsLoaded("fSecurityList") Then fSecurityList.DataRefresh()
    End Sub

    Public Sub DataRefresh()
        Try
            Cursor = Cursors.WaitCursor
            ' The scroll position and focused handle are saved before Fill and restored after it,
            ' so a reload does not jump to the top. If rows were removed, the same handle may
            ' point to a different record.
            Dim xTR As Integer = gv.TopRowIndex
            Dim xRow = gv.FocusedRowHandle
            TblXRateTableAdapter.Fill(DsXRate.tblXRate)
            gv.TopRowIndex = xTR
            gv.FocusedRowHandle = xRow
            gv.SelectRow(xRow)
        Catch ex As Exception
            ' The cursor is reset here and again in Finally; the Finally reset runs on both paths.
            Cursor = Cursors.Default
            SwHata(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub ToolTipController1_GetActiveObjectInfo(ByVal sender As Object, ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs) Handles ToolTipController1.GetActiveObjectInfo
        ' Only tooltips over grd are built; for any other control this handler leaves e.Info
        ' unchanged.
        If Not e.SelectedControl Is grd Then Return
        Dim info As DevExpress.Utils.ToolTipControlInfo = Nothing
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(grd.GetViewAt(e.ControlMousePosition), DevExpress.XtraGrid.Views.Grid.GridView)
            If view Is Nothing Then Return
            Dim hi As GridHitInfo = view.CalcHitInfo(e.ControlMousePosition)
            If hi.InRowCell Then
                ' Cells of colXRUSD get a tooltip naming the source and time of the last update,
                ' for example "Last Updated (source) : formatted time". The tooltip is built only
                ' when colLastUpdate holds a non-blank value.
                If hi.Column Is colXRUSD Then
                    If gv.GetRowCellValue(hi.RowHandle, colLastUpdate) Is Nothing Then Exit Sub
                    If Not gv.GetRowCellValue(hi.RowHandle, colLastUpdate).ToString.Trim.Equals("") Then
                        Dim text As String = "Last Updated (" & gv.GetRowCellValue(hi.RowHandle, colLastUpdateSrc) & ") : " & SwFormatDateTT(gv.GetRowCellValue(hi.RowHandle, colLastUpdate))
                        info = New DevExpress.Utils.ToolTipControlInfo(New DevExpress.XtraGrid.Views.Base.CellToolTipInfo(hi.RowHandle, hi.Column, "cell"), text)
                    End If
                End If
            Else
                ' Outside row cells (headers and similar areas) the column caption is shown; if
                ' this throws, the empty Catch swallows the error and info keeps whatever was
                ' built, possibly Nothing.
                info = New DevExpress.Utils.ToolTipControlInfo(hi.Column, hi.Column.Caption)
            End If
        Catch
        Finally
            ' Always assigned, so when nothing matched, Nothing is passed and no tooltip appears.
            e.Info = info
        End Try
    End Sub

    Private Sub gv_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gv.DoubleClick
        If QUAMENO_isDemo Then Exit Sub
        ' Double-click opens the edit dialog for the focused rate, but not in demo mode, not on an
        ' empty grid and not on the auto filter row.
        If gv.RowCount > 0 And gv.FocusedRowHandle <> GridControl.AutoFilterRowHandle Then
            ' XRID 1 is the USD rate, which cannot be edited.
            If gv.GetFocusedRowCellValue(colXRID) = 1 Then
                SwMsgE("USD attributes can't be changed")
                Exit Sub
            End If
            Dim xRow = gv.FocusedRowHandle
            fXRateE.pID = gv.GetFocusedRowCellValue(colXRID)
            ' pNR False with a real pID puts fXRateE in edit mode; NR_Click uses pNR True and pID
            ' 0 for a new rate.
            fXRateE.pNR = False
            fXRateE.ShowDialog(fMain)
            ' Refilled after the modal dialog closes, whatever its result, so any change it made
            ' appears; the focused handle is then restored.
            TblXRateTableAdapter.Fill(Me.DsXRate.tblXRate)
            gv.FocusedRowHandle = xRow
            gv.SelectRow(xRow)
        End If
    End Sub

    ''' <summary>
    ''' Builds a top toolbar on BarManager1 with New and Delete buttons and an Export submenu
    ''' offering XLS, PDF, RTF, HTML and TXT. Each button gets an id from GetNewItemId and is
    ''' registered in BarManager1.Items before being added to the bar or submenu.
    ''' </summary>
    Private Sub SwMenu()
        BarManager1.Images = imageCollection1
        BarManager1.AllowCustomization = False
        BarManager1.AllowShowToolbarsPopup = False
        Dim mb As Bar
        Dim ilk As BarItem
        Dim item4 As BarItem, item5 As BarItem, item6 As BarItem, item7 As BarItem, item8 As BarItem
        mb = New Bar(BarManager1)
        mb.DockStyle = BarDockStyle.Top
        mb.Visible = True
        mb.DockStyle = BarDockStyle.Top
        mb.OptionsBar.AllowQuickCustomization = False
        mb.OptionsBar.AllowDelete = False
        mb.OptionsBar.AllowRename = False
        mb.OptionsBar.AllowCollapse = False
        mb.OptionsBar.DisableCustomization = True

        ilk = New DevExpress.XtraBars.BarButtonItem()
        ilk.Id = BarManager1.GetNewItemId()
        BarManager1.Items.Add(ilk)
        mb.AddItem(ilk)
        ilk.Caption = "New X-Rate"
        ilk.ImageIndex = 5
        ilk.PaintStyle = BarItemPaintStyle.CaptionGlyph
        AddHandler ilk.ItemClick, AddressOf NR_Click

        item8 = New DevExpress.XtraBars.BarButtonItem()
        item8.Id = BarManager1.GetNewItemId()
        BarManager1.Items.Add(item8)
        mb.AddItem(item8)
        item8.Caption = "Delete X-Rate"
        item8.ImageIndex = 3
        item8.PaintStyle = BarItemPaintStyle.CaptionGlyph
        AddHandler item8.ItemClick, AddressOf DEL_Click

        Dim mnuExport As New BarSubItem
        mnuExport.Caption = "Export"
        mnuExport.ImageIndex = 19
        mnuExport.PaintStyle = BarItemPaintStyle.CaptionGlyph
        mb.AddItem(mnuExport)

        item4 = New DevExpress.XtraBars.BarButtonItem()
        item4.Id = BarManager1.GetNewItemId()
        BarManager1.Items.Add(item4)
        mnuExport.AddItem(item4)
        item4.Caption = "XLS"
        item4.ImageIndex = 12
        item4.PaintStyle = BarItemPaintStyle.CaptionGlyph
        AddHandler item4.ItemClick, AddressOf OnXLSClick

        item5 = New DevExpress.XtraBars.BarButtonItem()
        item5.Id = BarManager1.GetNewItemId()
        BarManager1.Items.Add(item5)
        mnuExport.AddItem(item5)
        item5.Caption = "PDF"
        item5.ImageIndex = 13
        item5.PaintStyle = BarItemPaintStyle.CaptionGlyph
        AddHandler item5.ItemClick, AddressOf OnPDFClick

        item6 = New DevExpress.XtraBars.BarButtonItem()
        item6.Id = BarManager1.GetNewItemId()
        BarManager1.Items.Add(item6)
        mnuExport.AddItem(item6)
        item6.Caption = "RTF"
        item6.ImageIndex = 17
        item6.PaintStyle = BarItemPaintStyle.CaptionGlyph
        AddHandler item6.ItemClick, AddressOf OnRTFClick

        ' item4 is reassigned here for the HTML button; the XLS button created earlier keeps its
        ' own handler and place in the submenu.
        item4 = New DevExpress.XtraBars.BarButtonItem()
        item4.Id = BarManager1.GetNewItemId()
        BarManager1.Items.Add(item4)
        mnuExport.AddItem(item4)
        item4.Caption = "HTML"
        item4.ImageIndex = 14
        item4.PaintStyle = BarItemPaintStyle.CaptionGlyph
        AddHandler item4.ItemClick, AddressOf OnHTMLClick

        item7 = New DevExpress.XtraBars.BarButtonItem()
        item7.Id = BarManager1.GetNewItemId()
        BarManager1.Items.Add(item7)
        mnuExport.AddItem(item7)
        item7.Caption = "TXT"
        item7.ImageIndex = 18
        item7.PaintStyle = BarItemPaintStyle.CaptionGlyph
        AddHandler item7.ItemClick, AddressOf OnTXTClick
    End Sub

    Private Sub MasterMenu()
        ' Fills fMain's shared layout menu with four fixed commands followed by one button per
        ' layout saved for this form and grid, sorted by UserLabel.
        Dim mI As BarSubItem = fMain.mnuLayout : Dim item2 As BarItem, item3 As BarItem, item4 As BarItem, item5 As BarItem
        item2 = New DevExpress.XtraBars.BarButtonItem()
        mI.AddItem(item2)
        item2.Caption = "Reset"
        AddHandler item2.ItemClick, AddressOf GrdLayoutDef
        item3 = New DevExpress.XtraBars.BarButtonItem()
        mI.AddItem(item3)
        item3.Caption = "Default"
        item3.ImageIndex = 52
        AddHandler item3.ItemClick, AddressOf GrdLayoutDefault
        item4 = New DevExpress.XtraBars.BarButtonItem()
        mI.AddItem(item4)
        item4.Caption = "Save as"
        item4.ImageIndex = 50
        AddHandler item4.ItemClick, AddressOf GrdLayoutAdd
        item5 = New DevExpress.XtraBars.BarButtonItem()
        mI.AddItem(item5)
        item5.Caption = "Delete"
        AddHandler item5.ItemClick, AddressOf GrdLayoutDel
        Dim dt As DataTable, SQL As String = "SELECT UserLabel,GLID FROM sysGrdLyt WHERE Frm='" & Me.Name & "' and Grd='" & grd.Name & "' order by UserLabel"
        Dim dr As DataRow, i As Integer, barItem As BarItem, gBea As Boolean = True
        dt = ExecSqlDT(SQL)
        If dt.Rows.Count > 0 Then
            For i = 0 To dt.Rows.Count - 1
                dr = dt.Rows(i)
                barItem = New DevExpress.XtraBars.BarButtonItem()
                ' Only the first saved-layout button starts a new group, which places a separator
                ' between the fixed commands and the saved layouts.
                If gBea Then
                    mI.AddItem(barItem).BeginGroup = True
                    gBea = False
                Else
                    mI.AddItem(barItem)
                End If
                barItem.Caption = dr(0)
                ' The GLID is stored in Tag; GrdLayout reads it back to load that layout.
                barItem.Tag = dr(1)
                AddHandler barItem.ItemClick, AddressOf GrdLayout
            Next
        End If
        dt.Dispose()
    End Sub

    Public Sub NR_Click(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' Cleared before the dialog opens, so a name left over from an earlier call cannot
            ' move the focus.
            xNewXR = ""
            Dim xTR As Integer = gv.TopRowIndex
            Dim xRow As Integer = gv.FocusedRowHandle
            ' pNR True with pID 0 tells fXRateE to create a new rate.
            fXRateE.pNR = True : fXRateE.pID = 0
            Dim x As DialogResult = fXRateE.ShowDialog()
            TblXRateTableAdapter.Fill(DsXRate.tblXRate)
            ' When the dialog was not cancelled and a name came back, focus moves to the row whose
            ' colXR value equals that name, found by LocateByValue starting at row 0. Otherwise
            ' the earlier scroll position is restored if the grid still has enough rows.
            If Not x = Windows.Forms.DialogResult.Cancel And Not xNewXR.Equals("") Then
                gv.FocusedRowHandle = gv.LocateByValue(0, colXR, xNewXR)
            Else
                If gv.RowCount >= xTR Then
                    gv.TopRowIndex = xTR
                    gv.FocusedRowHandle = xRow
                    gv.SelectRow(xRow)
                End If
            End If
        Catch ex As Exception
            SwMsgC("Error occured!" & vbCrLf & ex.Message)
        Finally
            xNewXR = ""
        End Try
    End Sub

    Public Sub DEL_Click(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' The auto filter row has no XRID, so it is rejected before the value is read.
            If gv.FocusedRowHandle = GridControl.AutoFilterRowHandle Then SwMsgE("Filter row!") : Exit Sub
            Dim xid As Long = CLng(gv.GetRowCellValue(gv.FocusedRowHandle, colXRID))
            If xid >= 1 And xid <= 30 Then
                SwMsgE("System XRate can't be deleted!")
            Else
                Dim xTR As Integer = gv.TopRowIndex
                Dim xRow As Integer = gv.FocusedRowHandle
                If DevExpress.XtraEditors.XtraMessageBox.Show("Confirm Delete?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    ' The key is taken from the binding source's current row. DeleteQuery removes
                    ' it in the database directly, so the table is refilled afterwards to show the
                    ' change.
                    Dim xXRID As Integer = CType(TblXRateBindingSource.Current, DataRowView)("XRID")
                    TblXRateTableAdapter.DeleteQuery(xXRID)
                    DsXRate.AcceptChanges()
                    TblXRateTableAdapter.Fill(DsXRate.tblXRate)
                    OtherFormRefresh()
                    ' The old position is restored only when the row count is at least the saved
                    ' top index, which avoids setting a top index past the end.
                    If gv.RowCount >= xTR Then
                        gv.TopRowIndex = xTR
                        gv.FocusedRowHandle = xRow
                        gv.SelectRow(xRow)
                    End If
                End If
            End If
        Catch ex As Exception
            SwMsgC("Error occured!" & vbCrLf & ex.Message)
        End Try
    End Sub

    Private Sub btnAppendSecurity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAppendSecurity.Click
        ' Passes Nothing for sender and e; NR_Click reads neither.
        NR_Click(Nothing, Nothing)
    End Sub

    Private Sub btnDeleteSecurity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteSecurity.Click
        ' Passes Nothing for sender and e; DEL_Click reads neither.
        DEL_Click(Nothing, Nothing)
    End Sub

    Private Sub GrdLayoutDefault(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If SelLayout.Equals("") Or SelLayout.Equals("0") Then SwMsgE("Selected Layout not found!") : Exit Sub
            If DevExpress.XtraEditors.XtraMessageBox.Show("Layout will be set as default.Continue?", xAppTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
            ' Looks for a default layout other than the selected one for this form and grid; if
            ' one exists, the user must agree to replace it.
            If Dcount("*", "sysGrdLyt", "GLID<>" & SelLayout & " and Frm='" & Me.Name & "' and Grd='" & grd.Name & "' and Def=1") > 0 Then
                If DevExpress.XtraEditors.XtraMessageBox.Show("Default layout already set!Overwrite?", xAppTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then Exit Sub
            End If
            Dim xSQL As String
            ' Both statements are sent in one batch: the first clears Def on every layout of this
            ' form and grid, the second sets it on the selected GLID. After both run, that layout
            ' is the only default that Load finds.
            xSQL = "Update sysGrdLyt set Def=0 where Frm='" & Me.Name & "' and Grd='" & grd.Name & "';" & _
                   "Update sysGrdLyt set Def=1 where GLID=" & SelLayout
            ExecSql(xSQL)
            SwMsgI("Layout set as default!")
        Catch ex As Exception
            SwHata(ex)
        End Try
    End Sub

    Private Sub GrdLayoutDel(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Deletion is handled inside fGrdLyt, scoped to this form and grid; the menu here is
        ' rebuilt on the next activation.
        Dim idfrm As New fGrdLyt
        idfrm.pFrm = Me.Name : idfrm.pGrd = grd.Name
        idfrm.ShowDialog()
        idfrm.Dispose()
    End Sub

    Private Sub GrdLayoutDef(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim encoding As System.Text.UTF8Encoding = New System.Text.UTF8Encoding()
        ' Turns the layout text captured at Load back into a stream for RestoreLayoutFromStream.
        ' An empty string gives a zero-length stream, and the restore is then skipped.
        Dim byteArray As Byte() = encoding.GetBytes(xLayoutString)
        Dim stream As System.IO.MemoryStream = New System.IO.MemoryStream(byteArray)
        stream.Position = 0
        If stream.Length > 0 Then gv.RestoreLayoutFromStream(stream)
        stream.Close()
        stream = Nothing
    End Sub

    Private Sub GrdLayoutAdd(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim Layoutname As Object, xsql As String
        If MsgBox("Save Grid Layout?", MsgBoxStyle.YesNo + MsgBoxStyle.Information + MsgBoxStyle.DefaultButton1) = MsgBoxResult.No Then Exit Sub
        ' Asks for a name until a non-empty one is typed or the user declines to retry.
        Do
            Layoutname = InputBox("Please type a layout name", "")
            If Len(Layoutname) = 0 Then
                If MsgBox("No layout name entered.Retry?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            Else
                Exit Do
            End If
        Loop
        ' Apostrophes are doubled for the SQL string literals below, so "It's daily" becomes
        ' "It''s daily".
        Dim xLabel As String = Replace(CStr(Layoutname), "'", "''")
        ' A layout with the same name for this form and grid is deleted first, after confirmation,
        ' so saving under that name replaces it.
        If Dcount("GLID", "sysGrdLyt", "Frm='" & Me.Name & "' and Grd='" & grd.Name & "' and UserLabel='" & xLabel & "'") > 0 Then
            If DevExpress.XtraEditors.XtraMessageBox.Show("The layout name already defined!Override?", xAppTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then Exit Sub
            xsql = "Delete from sysGrdLyt where Frm='" & Me.Name & "' and Grd='" & grd.Name & "' and UserLabel='" & xLabel & "'"
            ExecSql(xsql)
        End If
        SwSaveGridLayout(grd, gv, Layoutname)
        ' Re-reads the new GLID so that "Default" acts on the layout just saved, then rebuilds the
        ' menu so it shows in the list.
        SelLayout = cIntX(ExecSqlScalar("Select GLID from sysGrdLyt where Frm='" & Me.Name & "' and Grd='" & grd.Name & "' and UserLabel='" & xLabel & "'")).ToString
        MasterMenuUpdate(True)
        MasterMenu()
    End Sub

    Private Sub GrdLayout(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Loads the layout whose GLID is in the clicked item's Tag and records it as SelLayout,
        ' which GrdLayoutDefault then uses; an empty Tag does nothing.
        If Not e.Item.Tag.ToString = "" Then SwLoadGridLayoutByID(gv, e.Item.Tag) : SelLayout = e.Item.Tag
    End Sub

    Public Sub OnXLSClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' All six export handlers follow one pattern: an empty file name from the save dialog
        ' means cancel, otherwise gv is exported to that file and SwOpenFile is called on it. XLS,
        ' XLSX, PDF and HTML are also wired to fMain's export menu in fXRate_Activated.
        Dim fileName As String = SwShowSaveFileDialog("Microsoft Excel Document", "Microsoft Excel|*.xls")
        If fileName = "" Then Return
        gv.ExportToXls(fileName)
        SwOpenFile(fileName)
    End Sub

    Public Sub OnXLSXClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim fileName As String = SwShowSaveFileDialog("Microsoft Excel Document", "Microsoft Excel|*.xlsx")
        If fileName = "" Then Return
        gv.ExportToXlsx(fileName)
        SwOpenFile(fileName)
    End Sub

    Private Sub OnHTMLClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim fileName As String = SwShowSaveFileDialog("HTML Document", "HTML Documents|*.html")
        If fileName = "" Then Return
        gv.ExportToHtml(fileName)
        SwOpenFile(fileName)
    End Sub

    Private Sub OnRTFClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim fileName As String = SwShowSaveFileDialog("RTF Document", "RTF Documents|*.rtf")
        If fileName = "" Then Return
        gv.ExportToRtf(fileName)
        SwOpenFile(fileName)
    End Sub

    ' Export the grid to PDF.
    Private Sub OnPDFClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim fileName As String = SwShowSaveFileDialog("PDF Document", "PDF Documents|*.pdf")
        If fileName = "" Then Return
        gv.ExportToPdf(fileName)
        SwOpenFile(fileName)
    End Sub

    Private Sub OnTXTClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim fileName As String = SwShowSaveFileDialog("TXT Document", "TXT Documents|*.txt")
        If fileName = "" Then Return
        gv.ExportToText(fileName)
        SwOpenFile(fileName)
    End Sub

    Private Sub pStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pStart.Click
        ' Stops automatic updating: pStop becomes the visible toggle, both timers stop, and
        ' fMain's time display is hidden while bsiStop is shown in place of bsiStart.
        pStart.Visible = False : pStop.Visible = True : Timer1.Enabled = False
        fMain.bsiTime.Caption = "" : fMain.bsiTime.Visibility = BarItemVisibility.Never : fMain.bsiStop.Visibility = BarItemVisibility.Always : fMain.bsiStart.Visibility = BarItemVisibility.Never
        Timer2.Enabled = False
    End Sub

    Private Sub pStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pStop.Click
        Try
            ' AU_Type 1 leaves automatic updating stopped. Every other value starts both timers
            ' when GotInternet succeeds; only the Case Else path also calls Timer2_Tick right
            ' away, so the countdown shows without waiting one interval.
            Select Case AU_Type
                Case 1 ' No
                    pStart.Visible = False : pStop.Visible = True : Timer1.Enabled = False
                Case 3
                    If Not GotInternet() Then
                        If xLoad Then SwMsgE("Please check your internet connection!")
                    Else
                        pStart.Visible = True : pStop.Visible = False
                        ' Timer1's interval equals AU_Time * 60 Timer2 intervals, and KalanSure
                        ' starts at AU_Time * 60, so the countdown reaches zero as Timer1 fires.
                        ' For example, AU_Time 5 gives KalanSure 300 and a Timer1 interval of 300
                        ' * xMinuteFactor.
                        Timer1.Interval = AU_Time * xMinuteFactor * 60 'minutes
                        Timer1.Enabled = True
                        fMain.bsiTime.Caption = ""
                        Timer2.Interval = xMinuteFactor : KalanSure = AU_Time * 60 : Timer2.Enabled = True
                        fMain.bsiTime.Visibility = BarItemVisibility.Always : fMain.bsiStop.Visibility = BarItemVisibility.Never : fMain.bsiStart.Visibility = BarItemVisibility.Always
                    End If
                Case Else
                    If Not GotInternet() Then
                        If xLoad Then SwMsgE("Please check your internet connection!")
                    Else
                        pStart.Visible = True : pStop.Visible = False
                        Timer1.Interval = AU_Time * xMinuteFactor * 60 : Timer1.Enabled = True
                        fMain.bsiTime.Caption = ""
                        Timer2.Interval = xMinuteFactor : KalanSure = AU_Time * 60 : Timer2.Enabled = True
                        ' Example: with KalanSure at 300, this immediate tick lowers it to 299 and
                        ' the caption reads "Next Update : 4:59".
                        Timer2_Tick(Nothing, Nothing)
                        fMain.bsiTime.Visibility = BarItemVisibility.Always
                        fMain.bsiStop.Visibility = BarItemVisibility.Never
                        fMain.bsiStart.Visibility = BarItemVisibility.Always
                    End If
            End Select
        Catch ex As Exception
            SwHata(ex)
        End Try
    End Sub

    Private Sub cUpdate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cUpdate.SelectedIndexChanged
        ' Yahoo Finance uses the automatic timers, so the manual date and MetaStock controls are
        ' hidden; every other source reverses that and stops both timers.
        If cUpdate.Text.Equals("Yahoo Finance") Then
            pDate.Visible = False
            MetastockUpdate.Visible = False
            labDate.Visible = False
            If Not pStop.Visible Then
                ' Both toggles are hidden only after another source was chosen, which is the case
                ' where automatic updating is started here. This Timer1.Interval value is replaced
                ' by pStop_Click when the start succeeds.
                If Not pStart.Visible Then
                    pStop.Visible = True
                    Timer1.Interval = AU_Time * xMinuteFactor
                    pStop_Click(Nothing, Nothing)
                End If
            Else
                ' pStop visible means updating is stopped, so Timer1 is kept disabled; when pStart
                ' is visible (running), the timers are left as they are.
                Timer1.Enabled = False
            End If
        Else
            pDate.Visible = True
            MetastockUpdate.Visible = True
            labDate.Visible = True
            pStart.Visible = False : pStop.Visible = False : Timer1.Enabled = False : Timer2.Enabled = False
            fMain.bsiTime.Visibility = BarItemVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' This downloads every Yahoo Finance rate (empty symbol list), then pStop_Click restarts both
    ''' timers and the countdown. An exception is reported, and pStop_Click is still called so the
    ''' countdown starts again.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            fMain.bsiTime.Caption = ""
            fMain.bsiTime.Visibility = BarItemVisibility.Never
            fMain.bsiDownload.Caption = "Downloading..."
            fMain.bsiDownload.Visibility = BarItemVisibility.Always
            ' Runs synchronously on the UI thread before the grid is refreshed and the completion
            ' time is shown.
            fMain.xYahooFinanceXR("")
            DataRefresh()
            fMain.bsiDownload.Caption = "Last update from Yahoo Finance : " & Today.ToShortDateString & " " & Now.ToLongTimeString
        Catch ex As Exception
            fMain.bsiDownload.Caption = "Update from Yahoo Finance failed"
            SwHata(ex)
        Finally
            ' This runs on success and on failure, so both Timer1 and the countdown are started
            ' again for the next cycle.
            pStop_Click(sender, e)
        End Try
    End Sub

    Private Sub MetastockUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MetastockUpdate.Click
        Try
            ' Only "MetaStock" triggers a download; with any other non-empty source the button
            ' does nothing but the refresh in Finally.
            If cUpdate.Text.Equals("") Then
                SwMsgE("Please select update source!")
                Exit Sub
            End If
            If cUpdate.Text.Equals("MetaStock") Then
                ' MetaStock needs the date typed in pDate, which is shown in the format built by
                ' TDate_Format.
                If pDate.Text.Equals("") Then
                    SwMsgE("Please type Update Date for MetaStock")
                    pDate.Focus()
                    Exit Sub
                End If
                Cursor = Cursors.WaitCursor
                fMain.bsiDownload.Caption = "Downloading..."
                fMain.bsiDownload.Visibility = BarItemVisibility.Always
                ' An empty symbol list is passed, as in the Yahoo Finance automatic update.
                fMain.xMetastockXR("", pDate.Text)
                fMain.bsiDownload.Caption = "Last update from MetaStock : " & pDate.Text & " EOD"
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            SwHata(ex)
        Finally
            Cursor = Cursors.Default
            ' Exit Sub inside Try still runs Finally, so the grid is refreshed even after the
            ' early validation exits.
            DataRefresh()
        End Try
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' At zero the countdown stops lowering but Timer2 keeps running; the next Timer1_Tick
        ' resets KalanSure through pStop_Click.
        If KalanSure > 0 Then
            KalanSure -= 1
            Dim xTR As String
            If KalanSure >= 60 Then
                ' Splits the remaining ticks into minutes and two-digit seconds: 299 gives 4 and
                ' 59, so "4:59"; 65 gives "1:05", because Right("0" & "5", 2) is "05".
                Dim kmod As Long = KalanSure \ 60
                xTR = kmod.ToString & ":" & Microsoft.VisualBasic.Right("0" & (KalanSure - kmod * 60).ToString, 2)
            Else
                ' Below 60 the minute part is fixed at 0, so 59 shows as "0:59" and 7 as "0:07".
                xTR = "0:" & Microsoft.VisualBasic.Right("0" & KalanSure.ToString, 2)
            End If
            fMain.bsiTime.Caption = "Next Update : " & xTR
            fMain.bsiTime.Visibility = BarItemVisibility.Always
            fMain.bsiStop.Visibility = BarItemVisibility.Never
            fMain.bsiStart.Visibility = BarItemVisibility.Always
        End If
    End Sub

    Private Sub gv_DragObjectOver(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.DragObjectOverEventArgs) Handles gv.DragObjectOver
        ' Only column drags are checked: a drop at the current visible index of colPriceStatus or
        ' of colXRUSD is marked invalid.
        If TypeOf e.DragObject Is DevExpress.XtraGrid.Columns.GridColumn Then
            inxPS = colPriceStatus.VisibleIndex
            inxSY = colXRUSD.VisibleIndex
            If e.DropInfo.Index = inxPS Or e.DropInfo.Index = inxSY Then e.DropInfo.Valid = False
        End If
    End Sub

    ''' <summary>
    ''' Updates rates from MetaStock when Src is 2 and from Yahoo Finance for any other value. Tip 1
    ''' works on the selected rows and any other value updates everything. Every Exit Sub inside Try
    ''' still runs Finally, so the grid is refreshed on each path.
    ''' </summary>
    Public Sub UpdateCurrent(Optional ByVal Src As Integer = 1, Optional ByVal Tip As Integer = 1)
        Try
            If Tip = 1 Then
                Dim xIDS As String = "", xSymbol As String = "", dtRaw As DataTable
                If gv.RowCount = 0 Then SwMsgE("Table emtpy!") : Exit Sub
                If gv.FocusedRowHandle = GridControl.AutoFilterRowHandle Then SwMsgE("Filter Row!") : Exit Sub
                If gv.SelectedRowsCount = 0 Then SwMsgE("No selected row!") : Exit Sub
                Dim rowHandles() As Integer = gv.GetSelectedRows()
                For i As Integer = 0 To rowHandles.Length - 1
                    Dim rowHandle As Integer = rowHandles(i)
                    ' Every selected rate must have lnkSourceID 3 and must not be USD (XRID 1);
                    ' the first row that fails either check stops the whole update.
                    If Not cIntX(gv.GetDataRow(rowHandle)("lnkSourceID")) = 3 Then
                        SwMsgI(gv.GetDataRow(rowHandle)("XR") & " X-Rate update type is different then MULTIPLE")
                        Exit Sub
                    End If
                    If gv.GetDataRow(rowHandle)("XRID") = 1 Then SwMsgI("You can't update USD X-Rate") : Exit Sub
                    xIDS = xIDS & gv.GetDataRow(rowHandle)("XRID") & ","
                Next
                ' Drops the trailing comma, so selected IDs 12 and 15 give "12,15" for the IN
                ' lists below. The earlier checks make at least one ID present here.
                xIDS = xIDS.Substring(0, xIDS.Length - 1)
                If Src = 2 Then ' metastock
                    ' Selected rates without a MetaStock symbol are left out after confirmation;
                    ' if none has one, nothing is sent.
                    If Dcount("*", "tblXRate", "XRID in (" & xIDS & ") and SymbolM is null") <> 0 Then
                        If DevExpress.XtraEditors.XtraMessageBox.Show("Some of the selected X-Rates' MetaStock Symbol not defined.Continue anyway?", xAppTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then Exit Sub
                    End If
                    dtRaw = ExecSqlDT("Select SymbolM from tblXRate where XRID in (" & xIDS & ") and SymbolM is not null")
                    If dtRaw.Rows.Count = 0 Then SwMsgE("MetaStock Symbol(s) not defined!") : Exit Sub
                    For i As Integer = 0 To dtRaw.Rows.Count - 1
                        ' Symbols are joined in brackets, so symbols A and B become "[A][B]".
                        xSymbol = xSymbol & "[" & dtRaw.Rows(i)(0) & "]"
                    Next
                    ' Cleared before fMetastockDate opens, so a date left from an earlier run is
                    ' not reused when the dialog returns no date.
                    xMS_Date = ""
                    If fMetastockDate.ShowDialog() = Windows.Forms.DialogResult.OK And Not xMS_Date.Equals("") Then fMain.xMetastockXR(xSymbol, xMS_Date)
                Else ' yahoo
                    ' Same checks as the MetaStock branch, using the SymbolY column.
                    If Dcount("*", "tblXRate", "XRID in (" & xIDS & ") and SymbolY is null") <> 0 Then
                        If DevExpress.XtraEditors.XtraMessageBox.Show("Some of the selected X-Rates' Yahoo Finance Symbol not defined.Continue anyway?", xAppTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then Exit Sub
                    End If
                    dtRaw = ExecSqlDT("Select SymbolY from tblXRate where XRID in (" & xIDS & ") and SymbolY is not null")
                    If dtRaw.Rows.Count = 0 Then SwMsgE("Yahoo Finance Symbol(s) not defined!") : Exit Sub
                    For i As Integer = 0 To dtRaw.Rows.Count - 1
                        xSymbol = xSymbol & "[" & dtRaw.Rows(i)(0) & "]"
                    Next
                    fMain.xYahooFinanceXR(xSymbol)
                End If
            Else
                If Src = 2 Then ' metastock
                    xMS_Date = ""
                    ' Updating all rates from MetaStock still needs a date from fMetastockDate; an
                    ' empty symbol list means all rates.
                    If fMetastockDate.ShowDialog() = Windows.Forms.DialogResult.OK And Not xMS_Date.Equals("") Then fMain.xMetastockXR("", xMS_Date)
                Else
                    fMain.xYahooFinanceXR("")
                End If
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            SwHata(ex)
        Finally
            Cursor = Cursors.Default
            DataRefresh()
        End Try
    End Sub

    Private Sub gv_FocusedRowChanged(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs) Handles gv.FocusedRowChanged
        Try
            ' bsiUS and bsiUA are disabled while the auto filter row is focused, since no rate is
            ' selected there. They are changed only while shown, which is between fXRate_Activated
            ' and fXRate_Deactivate. Any exception is ignored.
            If e.FocusedRowHandle = GridControl.AutoFilterRowHandle Then
                If fMain.bsiUS.Visibility = BarItemVisibility.Always Then fMain.bsiUS.Enabled = False
                If fMain.bsiUA.Visibility = BarItemVisibility.Always Then fMain.bsiUA.Enabled = False
            Else
                If fMain.bsiUS.Visibility = BarItemVisibility.Always Then fMain.bsiUS.Enabled = True
                If fMain.bsiUA.Visibility = BarItemVisibility.Always Then fMain.bsiUA.Enabled = True
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
