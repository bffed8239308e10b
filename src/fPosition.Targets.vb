' Supplies tooltips for the grdPX grid and handles editing of the targets grid, the portfolio
' checklist and the two timers that drive periodic downloads. Every edit to the targets grid first
' goes through gvTAT_ValidateRow, which sets the shared xValid flag. The row-updated handler and
' the navigator's EndEdit button save DsTargets through TblTargetsTableAdapter only while that
' flag is True, and the Delete key saves after its confirmation. Each save is followed by a
' refresh through btnShowMe_Click. Timer1 runs a download once per AU_Time period while Timer2
' paces a countdown held in KalanSure; pStop_Click starts both timers and pStart_Click stops both.
Partial Public Class fPosition
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Picks the tooltip from the grdPX cell under the pointer: the price cell shows when and from
    ''' where it was last updated, the symbol cell shows the description, and the exchange-rate cell
    ''' shows the rate's last update.
    ''' </summary>
    Private Sub ToolTipController1_GetActiveObjectInfo(ByVal sender As Object, ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs) Handles ToolTipController1.GetActiveObjectInfo
        ' This exit comes before the Try, so e.Info is left untouched here; any later Exit Sub or
        ' Return still runs Finally, which assigns ti.
        If e.SelectedControl IsNot grdPX Then Exit Sub
        Dim ti As DevExpress.Utils.ToolTipControlInfo = Nothing
        Try
            ' GetViewAt can return a view of another type or none, so TryCast plus the Nothing
            ' check ends quietly with no tooltip.
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(grdPX.GetViewAt(e.ControlMousePosition), DevExpress.XtraGrid.Views.Grid.GridView)
            If view Is Nothing Then Return
            Dim info As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = view.CalcHitInfo(e.ControlMousePosition)
            If info.InRowCell Then
                If info.Column Is colPrice Then
                    ' An empty symbol cell gives no tooltip; the NZ call below also maps a null
                    ' cell value to an empty string.
                    If gvPX.GetRowCellValue(info.RowHandle, colSymbol) Is Nothing Then Exit Sub
                    Dim PurSymbol As String = CStr(SwNz.NZ(gvPX.GetRowCellValue(info.RowHandle, colSymbol), ""))
                    If Not PurSymbol.Equals("") Then
                        ' Single quotes in the symbol are doubled so that the symbol stays inside
                        ' the quoted literal of the lookup criteria.
                        Dim LU As String = CStr(SwNz.NZ(Sw.Dlookup("LastUpdate", "tblSecurity", "Symbol='" & Replace(PurSymbol, "'", "''") & "'"), ""))
                        Dim LUS As String = CStr(SwNz.NZ(Sw.Dlookup("LastUpdateSrc", "tblSecurity", "Symbol='" & Replace(PurSymbol, "'", "''") & "'"), ""))
                        ' Only LastUpdate has to be non-empty here, so LUS may be blank and the
                        ' text then reads "Last Updated () : ...".
                        If Not LU.Equals("") Then
                            ti = New DevExpress.Utils.ToolTipControlInfo(New DevExpress.XtraGrid.Views.Base.CellToolTipInfo(info.RowHandle, info.Column, "cell"), "Last Updated (" & LUS & ") : " & Business.SwFormatDateTT(LU))
                        Else
                            ' With no LastUpdate, the price is labelled "Manual" only if a
                            ' tblSecurity row for this symbol has lnkSourceID equal to 4;
                            ' otherwise no tooltip is shown.
                            Dim iEL As Long = Sw.Dcount("*", "tblSecurity", "Symbol='" & Replace(PurSymbol, "'", "''") & "' and lnkSourceID=4")
                            If iEL > 0 Then
                                ti = New DevExpress.Utils.ToolTipControlInfo(New DevExpress.XtraGrid.Views.Base.CellToolTipInfo(info.RowHandle, info.Column, "cell"), "Manual")
                            End If
                        End If
                    End If
                ElseIf info.Column Is colSymbol Then
                    If gvPX.GetRowCellValue(info.RowHandle, colSymbol) Is Nothing Then Exit Sub
                    Dim xSymbol As String = CStr(SwNz.NZ(gvPX.GetRowCellValue(info.RowHandle, colSymbol), ""))
                    If Not xSymbol.Equals("") Then
                        Dim Desc = CStr(SwNz.NZ(Sw.Dlookup("Description", "tblSecurity", "Symbol='" & Replace(xSymbol, "'", "''") & "'"), ""))
                        If Not Desc.Equals("") Then
                            ti = New DevExpress.Utils.ToolTipControlInfo(New DevExpress.XtraGrid.Views.Base.CellToolTipInfo(info.RowHandle, info.Column, "cell"), Desc)
                        End If
                    End If
                ElseIf info.Column Is colXRate Then
                    ' A row without a currency gets no tooltip on this column.
                    Dim rowCur As String = CStr(SwNz.NZ(gvPX.GetRowCellValue(info.RowHandle, colCurrency), ""))
                    If Not rowCur.Equals("") Then
                        ' For a USD row the rate depends on the currency in pCur, so that is the
                        ' currency looked up. For example, with pCur "EUR" the lookup reads the
                        ' tblXRate row where XR='EUR'. If pCur is also USD, no tooltip is shown.
                        If rowCur.Equals("USD") Then
                            If pCur.Text.Equals("USD") Then Exit Sub
                            Dim LU As String = CStr(SwNz.NZ(Sw.Dlookup("LastUpdate", "tblXRate", "XR='" & Replace(pCur.Text, "'", "''") & "'"), ""))
                            Dim LUS As String = CStr(SwNz.NZ(Sw.Dlookup("LastUpdateSrc", "tblXRate", "XR='" & Replace(pCur.Text, "'", "''") & "'"), ""))
                            ' Unlike the price tooltip, both LastUpdate and LastUpdateSrc must be
                            ' non-empty. The non-short-circuit And evaluates both checks, which is
                            ' harmless here.
                            If Not LU.Equals("") And Not LUS.Equals("") Then
                                ti = New DevExpress.Utils.ToolTipControlInfo(New DevExpress.XtraGrid.Views.Base.CellToolTipInfo(info.RowHandle, info.Column, "cell"), "Last Updated (" & LUS & ") : " & Business.SwFormatDateTT(LU))
                            End If
                        Else
                            ' For any other currency, the row's own currency is the tblXRate key.
                            Dim LU As String = CStr(SwNz.NZ(Sw.Dlookup("LastUpdate", "tblXRate", "XR='" & Replace(rowCur, "'", "''") & "'"), ""))
                            Dim LUS As String = CStr(SwNz.NZ(Sw.Dlookup("LastUpdateSrc", "tblXRate", "XR='" & Replace(rowCur, "'", "''") & "'"), ""))
                            If Not LU.Equals("") And Not LUS.Equals("") Then
                                ti = New DevExpress.Utils.ToolTipControlInfo(New DevExpress.XtraGrid.Views.Base.CellToolTipInfo(info.RowHandle, info.Column, "cell"), "Last Updated (" & LUS & ") : " & Business.SwFormatDateTT(LU))
                            End If
                        End If
                    End If
                End If

            Else
                ' Outside a row cell, the hit column's caption becomes the tooltip. A hit with no
                ' column throws, the empty Catch swallows the exception, and ti stays Nothing.
                ti = New DevExpress.Utils.ToolTipControlInfo(info.Column, info.Column.Caption)
            End If

        Catch Ex As Exception
        Finally
            ' Runs on every path inside the Try, so a tooltip is shown exactly when one of the
            ' branches above built ti.
            e.Info = ti
        End Try
    End Sub

    ''' <summary>
    ''' Default button is No, so pressing Enter on the prompt keeps the row.
    ''' </summary>
    Private Sub gvTAT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gvTAT.KeyDown
        Dim xgv As DevExpress.XtraGrid.Views.Grid.GridView = sender
        If e.KeyCode = Keys.Delete Then
            If DevExpress.XtraEditors.XtraMessageBox.Show("Confirm Delete?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                ' The row is removed locally and then written to the database by the adapter's
                ' Update. AcceptChanges afterwards marks DsTargets as matching the database.
                xgv.DeleteRow(xgv.FocusedRowHandle)
                Me.Validate()
                TblTargetsBindingSource.EndEdit()
                TblTargetsTableAdapter.Update(DsTargets)
                DsTargets.AcceptChanges()
                ' The refresh passes sender and Nothing as event arguments.
                btnShowMe_Click(sender, Nothing)
            End If
        End If
    End Sub

    Private Sub gvTAT_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gvTAT.RowCellStyle
        ' Only the auto-filter row is tinted.
        If e.RowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then e.Appearance.BackColor = Color.LightBlue
    End Sub

    ''' <summary>
    ''' Saves only if ValidateRow left xValid True; otherwise the edit stays unsaved. Errors are
    ''' passed to SwHata instead of reaching the grid.
    ''' </summary>
    Private Sub gvTAT_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles gvTAT.RowUpdated
        Try
            Me.Validate()
            If xValid Then
                TblTargetsBindingSource.EndEdit()
                TblTargetsTableAdapter.Update(DsTargets)
                DsTargets.AcceptChanges()
                btnShowMe_Click(sender, Nothing)
            End If
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub

    Private Sub gvTAT_InvalidRowException(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles gvTAT.InvalidRowException
        ' NoAction stops the grid's own error handling, so the only feedback is the column warning
        ' set in ValidateRow.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    ''' <summary>
    ''' Checks the required columns and then rejects a target that another row already defines for
    ''' the same type, sector and size.
    ''' </summary>
    Private Sub gvTAT_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles gvTAT.ValidateRow
        Try
            ' xValid is reset on every validation, and the save paths of the other handlers read
            ' it afterwards.
            xValid = True
            If Not Sw.SwGCC("lnkSTID", "Security Type", sender, e, 999) Then xValid = False
            If Not Sw.SwGCC("Target", "Target", sender, e, 999) Then xValid = False
            ' A row with no TID skips the duplicate query and jumps to the label Tmm, where the
            ' required-field result alone decides.
            If gvTAT.GetRowCellValue(e.RowHandle, colTID) Is Nothing Then GoTo Tmm
            ' Builds a filter that excludes the row itself. For example, TID 7, type 2, an empty
            ' sector and size 3 give "TID<>7 and lnkSTID=2 and lnkSectorID is null and
            ' lnkSizeID=3".
            Dim Tmm As String = "TID<>" & gvTAT.GetRowCellValue(e.RowHandle, colTID) & " and lnkSTID=" & gvTAT.GetRowCellValue(e.RowHandle, collnkSTID)
            ' An empty or null sector is matched with "is null", because "=" with no value would
            ' not form valid criteria.
            If Not gvTAT.GetRowCellValue(e.RowHandle, collnkSectorID) Is Nothing Then
                If Not gvTAT.GetRowCellValue(e.RowHandle, collnkSectorID).ToString.Equals("") Then
                    Tmm &= " and lnkSectorID=" & gvTAT.GetRowCellValue(e.RowHandle, collnkSectorID)
                Else
                    Tmm += " and lnkSectorID is null"
                End If
            Else
                Tmm += " and lnkSectorID is null"
            End If
            ' Size follows the same rule as sector.
            If Not gvTAT.GetRowCellValue(e.RowHandle, collnkSizeID) Is Nothing Then
                If Not gvTAT.GetRowCellValue(e.RowHandle, collnkSizeID).ToString.Equals("") Then
                    Tmm &= " and lnkSizeID=" & gvTAT.GetRowCellValue(e.RowHandle, collnkSizeID)
                Else
                    Tmm += " and lnkSizeID is null"
                End If
            Else
                Tmm += " and lnkSizeID is null"
            End If
            ' On a duplicate, e.Valid and xValid are both False, so the navigator's EndEdit does
            ' not save the row either.
            If Sw.Dcount("*", "tblTargets", Tmm) > 0 Then
                e.Valid = False
                xValid = False
                Dim xView As DevExpress.XtraGrid.Views.Base.ColumnView = CType(sender, DevExpress.XtraGrid.Views.Base.ColumnView)
                Dim col As DevExpress.XtraGrid.Columns.GridColumn = xView.Columns("Target")
                ' The warning is attached to the Target column whichever key field made the row a
                ' duplicate.
                xView.SetColumnError(col, "Target already defined!", DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning)
                Exit Sub
            End If
Tmm:
            e.Valid = xValid
        Catch Ex As Exception
            ' A failure during validation rejects the row rather than risk saving it.
            e.Valid = False
            Sw.SwHata(Ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets up the targets grid and turns columns 1 to 3 into lookup combos of security type,
    ''' sector and size. Security type ID 9 is excluded from the choices.
    ''' </summary>
    Private Sub FormatTAT()
        Sw.SwFormatGrid(grdTAT, gvTAT, imageCollection1, False)
        Sw.SwGrdCmb(grdTAT, gvTAT, 1, "Select ID,TypeName from tblSecurityTypes where ID<>9 order by TypeName", "ID", "TypeName", "Type", False, "", "[Add]")
        Sw.SwGrdCmb(grdTAT, gvTAT, 2, "Select SectorID,SectorCode from tblSector order by SectorCode", "SectorID", "SectorCode", "Sector", False, "", "")
        Sw.SwGrdCmb(grdTAT, gvTAT, 3, "Select SizeID,Size from tblSize order by SizeID", "SizeID", "Size", "Size", False, "", "")
        ' With the auto-filter row hidden, the tint in gvTAT_RowCellStyle only applies once the
        ' row is shown again.
        gvTAT.OptionsView.ShowAutoFilterRow = False
        gvTAT.OptionsView.EnableAppearanceEvenRow = False
    End Sub

    Private Sub grdTAT_EmbeddedNavigator_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs) Handles grdTAT.EmbeddedNavigator.ButtonClick
        Try
            Select Case e.Button.ButtonType
                Case DevExpress.XtraEditors.NavigatorButtonType.EndEdit
                    ' Marking the click handled replaces the navigator's own EndEdit with this
                    ' validated save.
                    e.Handled = True
                    Me.Validate()
                    If xValid = True Then
                        TblTargetsBindingSource.EndEdit()
                        ' This path does not call AcceptChanges after Update, unlike the
                        ' Delete-key and row-updated paths.
                        TblTargetsTableAdapter.Update(DsTargets)
                        btnShowMe_Click(sender, Nothing)
                    End If
                Case DevExpress.XtraEditors.NavigatorButtonType.Remove
                    ' On Yes, the row is deleted in the database by its TID and removed locally
                    ' here, so the grid's own removal is suppressed. On No, the grid's removal is
                    ' cancelled.
                    If DevExpress.XtraEditors.XtraMessageBox.Show("Confirm Delete?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                        ' The TID of the current DataRowView is read before RemoveCurrent, since
                        ' after removal Current points at another row.
                        Dim tmmID As Integer = CType(TblTargetsBindingSource.Current, System.Data.DataRowView)("TID")
                        TblTargetsTableAdapter.DeleteQuery(tmmID)
                        TblTargetsBindingSource.RemoveCurrent()
                        DsTargets.AcceptChanges()
                        e.Handled = True
                        btnShowMe_Click(sender, Nothing)
                    Else
                        e.Handled = True
                    End If
            End Select
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each double-click opens a new fGraph1 instance as an MDI child of fMain; existing instances
    ''' are not reused.
    ''' </summary>
    Private Sub ChartControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChartControl1.DoubleClick
        Dim xFrm As New fGraph1
        xFrm.MdiParent = fMain
        xFrm.Show()
    End Sub

    ''' <summary>
    ''' Same as above, for fGraph2.
    ''' </summary>
    Private Sub ChartControl2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChartControl2.DoubleClick
        Dim xFrm As New fGraph2
        xFrm.MdiParent = fMain
        xFrm.Show()
    End Sub

    ''' <summary>
    ''' Item 0 acts as a check-all toggle. After any change the view is refreshed, and btnSave is
    ''' enabled only when every item is checked.
    ''' </summary>
    Private Sub lstPF_ItemCheck(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles lstPF.ItemCheck
        Try
            ' CheckAll and UnCheckAll raise ItemCheck for each item, so this flag keeps those
            ' nested calls from re-running the whole handler.
            If AllPF_Start Then Exit Sub
            If e.Index = 0 Then
                AllPF_Start = True
                If lstPF.Items(0).CheckState = CheckState.Checked Then
                    lstPF.CheckAll()
                ElseIf lstPF.Items(0).CheckState = CheckState.Unchecked Then
                    lstPF.UnCheckAll()
                End If
                AllPF_Start = False
            End If

            ' When xHID is non-zero the history is refilled; otherwise the position view is
            ' refreshed.
            If Not xHID = 0 Then
                FillHistory()
            Else
                btnShowMe_Click(sender, e)
            End If

            Dim Selected As Long = 0

            Dim i As Integer
            ' The count includes item 0, so btnSave is enabled only if the toggle item is checked
            ' as well.
            For i = 0 To lstPF.ItemCount - 1
                If lstPF.Items(i).CheckState = CheckState.Checked Then
                    Selected = Selected + 1
                End If
            Next i
            If Not Selected = lstPF.ItemCount Then
                btnSave.Enabled = False
            Else
                btnSave.Enabled = True
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Stops the automatic updates: both timers are disabled, the countdown caption is cleared and
    ''' hidden, and the pStop button and the fMain bar items are switched over.
    ''' </summary>
    Private Sub pStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pStart.Click
        pStart.Visible = False
        pStop.Visible = True
        Timer1.Enabled = False
        fMain.bsiTime.Caption = ""
        fMain.bsiTime.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        fMain.bsiStop.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        fMain.bsiStart.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Timer2.Enabled = False
    End Sub

    Private Sub pStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pStop.Click
        Try
            ' Without a connection nothing changes, and the timers stay off.
            If Not Business.GotInternet() Then
                Sw.SwMsgE("Please check your internet connection!")
                Exit Sub
            End If
            pStart.Visible = True
            pStop.Visible = False
            ' Worked example: with AU_Time 5 and xMinuteFactor 1000, Timer1 fires every 5*1000*60
            ' = 300000 units. KalanSure starts at 300, the number of Timer2 intervals of 1000 that
            ' fit into one Timer1 period.
            Timer1.Interval = Business.AU_Time * Business.xMinuteFactor * 60
            Timer1.Enabled = True
            fMain.bsiTime.Caption = ""
            Timer2.Interval = Business.xMinuteFactor
            KalanSure = Business.AU_Time * 60
            Timer2.Enabled = True
            ' Calls the tick handler directly so the countdown display updates at once instead of
            ' after the first interval.
            Timer2_Tick(Nothing, Nothing)
            fMain.bsiTime.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            fMain.bsiStop.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            fMain.bsiStart.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Catch Ex As Exception
            Sw.SwHata(Ex)
        End Try
    End Sub

    ''' <summary>
    ''' Downloads through fMain's two download routines and then refreshes the view. Timer1 stays
    ''' enabled, so this repeats every period.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            fMain.bsiTime.Caption = ""
            fMain.bsiTime.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            fMain.bsiDownload.Caption = "Downloading..."
            fMain.bsiDownload.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            fMain.bsiStop.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            fMain.bsiStart.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            fMain.xYahooFinance("", "")
            fMain.xYahooFinanceXR("")
            btnShowMe_Click(sender, e)
            ' The caption is set only after both downloads and the refresh finish without an
            ' exception.
            fMain.bsiDownload.Caption = "Last update from Yahoo Finance : " & Today.ToShortDateString & " " & Now.ToLongTimeString
        Catch ex As Exception
            fMain.bsiDownload.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Sw.SwHata(ex)
        Finally
            ' The countdown restarts from the full period after each download, failed or not.
            Timer2.Interval = Business.xMinuteFactor
            ' Same values as in pStop_Click, so each countdown covers exactly one Timer1 period.
            KalanSure = Business.AU_Time * 60
            Timer2.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Returns the checked portfolio texts as a quoted, comma-separated list, skipping the
    ''' check-all item 0. For example, checked "A" and "B'C" give "'A','B''C'". No checked items, or
    ''' any error, give an empty string.
    ''' </summary>
    Private Function SelPFstr() As String
        Try
            SelPFstr = ""
            Dim i As Integer
            For i = 1 To lstPF.ItemCount - 1
                If lstPF.GetItemChecked(i) = True Then
                    SelPFstr = SelPFstr & "'" & Replace(lstPF.GetItemText(i), "'", "''") & "',"
                End If
            Next i
            ' Drops the trailing comma and leaves an empty result unchanged.
            If SelPFstr.Length > 0 Then SelPFstr = SelPFstr.Substring(0, SelPFstr.Length - 1)
        Catch
            SelPFstr = ""
        End Try
    End Function
    ''' <summary>
    ''' Returns the checked items' values from index 1 on, joined without quotes. For example,
    ''' values 3 and 5 give "3,5".
    ''' </summary>
    Private Function SelPFs() As String
        Try
            SelPFs = ""
            Dim i As Integer
            For i = 1 To lstPF.ItemCount - 1
                If lstPF.GetItemChecked(i) = True Then
                    SelPFs = SelPFs & lstPF.GetItemValue(i) & ","
                End If
            Next i
            If SelPFs.Length > 0 Then SelPFs = SelPFs.Substring(0, SelPFs.Length - 1)
        Catch
            SelPFs = ""
        End Try
    End Function
End Class
