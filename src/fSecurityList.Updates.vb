' Runs price-data updates for the security grid and keeps the main form's status bar in step with
' them. Timer2 counts KalanSure down once per tick and shows the time left as m:ss. The MetaStock
' button updates everything for a typed date. UpdateCurrent updates either the selected rows or
' every security from MetaStock or Yahoo Finance, with Business.xMS_Date passed in from the date
' dialog. It records the grid's top row and focused row first and restores them after
' SecurityFormRefresh. Focus changes on gv turn bsiUS and bsiUA on or off.
Partial Public Class fSecurityList
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Dim StrTimer As String, NextMins As Long, NextScnds As Long

        ' Does nothing once KalanSure reaches 0, so the caption keeps its last text. For example,
        ' 125 is decremented to 124, giving NextMins 2 and NextScnds 4, shown as "2:04".
        If KalanSure > 0 Then
            KalanSure -= 1
            If KalanSure >= 60 Then
                NextMins = KalanSure \ 60
                NextScnds = KalanSure - (NextMins * 60)
                ' Prefixing "0" and keeping the right two characters pads single-digit seconds, so
                ' 4 becomes "04" and 14 stays "14".
                StrTimer = NextMins.ToString + ":" + Microsoft.VisualBasic.Right("0" + NextScnds.ToString, 2)
            Else
                StrTimer = "0:" + Microsoft.VisualBasic.Right("0" + KalanSure.ToString, 2)
            End If
            fMain.bsiTime.Caption = "Next Update : " + StrTimer
            ' While counting, every tick shows the time and bsiStart and hides bsiStop.
            fMain.bsiTime.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            fMain.bsiStop.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            fMain.bsiStart.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If
    End Sub

    Private Sub MetastockUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MetastockUpdate.Click
        Dim ExceptionMessageItem As System.Exception
        ' This check sits before the Try, so leaving here skips the Finally and no refresh
        ' happens.
        If cUpdate.Text.Equals("") Then
            Sw.SwMsgE("Please select a source!")
            Exit Sub
        End If
        Try

            ' Any other non-empty source does nothing here, but the Finally still refreshes.
            If cUpdate.Text.Equals("MetaStock") Then
                If pDate.Text.Equals("") Then
                    Sw.SwMsgE("Please type Update Date for MetaStock")
                    pDate.Focus()
                    ' This Exit Sub is inside the Try, so the Finally still resets the cursor and
                    ' calls DataRefresh.
                    Exit Sub
                End If
                Cursor = Cursors.WaitCursor
                fMain.bsiDownload.Caption = "Downloading..."
                fMain.bsiDownload.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                fMain.xMetastock("", pDate.Text, "")
                ' Only reached on success; after an exception the caption stays "Downloading...".
                fMain.bsiDownload.Caption = "Last update from MetaStock : " & pDate.Text & " EOD"
            End If

        Catch ex As Exception
            ExceptionMessageItem = ex
            Cursor = Cursors.Default
            Sw.SwHata(ExceptionMessageItem)
        Finally
            Cursor = Cursors.Default
            DataRefresh()
        End Try


    End Sub


    ''' <summary>
    ''' Src 2 selects MetaStock and any other value selects Yahoo Finance. Tip 1 limits the update
    ''' to the selected rows, and any other value passes an empty symbol list.
    ''' </summary>
    Public Sub UpdateCurrent(Optional ByVal Src As Integer = 1, Optional ByVal Tip As Integer = 1)
        Dim ExceptionMessageItem As System.Exception
        Dim TV As Integer 'visible index of the top row
        Dim RH As Integer 'focused row handle
        Dim SIDs As String
        Dim r As Integer
        Dim Rows() As Integer
        Dim SrcSym As DataTable
        Dim Syms As String

        Try
            ' Saved now so the view can be put back where it was after the refresh.
            TV = gv.TopRowIndex
            RH = gv.FocusedRowHandle

            If Tip = 1 Then
                If gv.RowCount = 0 Then
                    Sw.SwMsgE("Table emtpy!")
                    Exit Sub
                End If
                If gv.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
                    Sw.SwMsgE("Filter Row!")
                    Exit Sub
                End If
                If gv.SelectedRowsCount = 0 Then
                    Sw.SwMsgE("No selected row!")
                    Exit Sub
                End If

                ' The first selected row whose lnkSourceID is not 3 cancels the whole update. The
                ' SIDs are joined with commas, so 5 and 9 give "5,9,".
                SIDs = ""
                Rows = gv.GetSelectedRows
                For x As Integer = 0 To Rows.Length - 1
                    r = Rows(x)
                    If Not Sw.cIntX(gv.GetDataRow(r)("lnkSourceID")) = 3 Then
                        Sw.SwMsgI(gv.GetDataRow(r)("Symbol") & " security update type is different then MULTIPLE")
                        Exit Sub
                    End If
                    SIDs = SIDs & Sw.cIntX(gv.GetDataRow(r)("SID")) & ","
                Next

                ' Drops the trailing comma, which gives "5,9". At least one row is guaranteed by
                ' the SelectedRowsCount check.
                SIDs = SIDs.Substring(0, SIDs.Length - 1)
                Syms = ""
                If Src = 2 Then
                    ' Rows whose SymbolM is null are skipped, so fewer symbols than selected rows
                    ' can be sent.
                    SrcSym = Sw.ExecSqlDT("Select SymbolM from tblSecurity where SID in (" & SIDs & ") and SymbolM is not null")
                    If SrcSym.Rows.Count = 0 Then
                        Sw.SwMsgE("MetaStock Symbol(s) not defined!")
                        Exit Sub
                    End If

                    For z As Integer = 0 To SrcSym.Rows.Count - 1
                        Syms = Syms & "[" & SrcSym.Rows(z).Item(0) & "]"
                    Next

                    ' Turns the bracketed list into quoted, comma-separated text, so "[A][B]"
                    ' becomes "'A','B'".
                    Syms = Syms.Replace("][", "','").Replace("[", "'").Replace("]", "'")

                    ' Cleared first so an old date can't be reused. The update runs only if the
                    ' dialog returns OK and sets a date.
                    Business.xMS_Date = ""
                    If fMetastockDate.ShowDialog = DialogResult.OK And Not Business.xMS_Date.Equals("") Then
                        fMain.xMetastock("", Business.xMS_Date, Syms)
                    End If

                Else
                    SrcSym = Sw.ExecSqlDT("Select SymbolY from tblSecurity where SID in (" & SIDs & ") and SymbolY is not null")
                    If SrcSym.Rows.Count = 0 Then
                        Sw.SwMsgE("Yahoo Finance Symbol(s) not defined!")
                        Exit Sub
                    End If

                    For z As Integer = 0 To SrcSym.Rows.Count - 1
                        Syms = Syms & "[" & SrcSym.Rows(z).Item(0) & "]"
                    Next

                    Syms = Syms.Replace("][", "','").Replace("[", "'").Replace("]", "'")

                    ' The Yahoo path needs no date.
                    fMain.xYahooFinance("", Syms)

                End If
            Else
                If Src = 2 Then
                    Business.xMS_Date = ""
                    If fMetastockDate.ShowDialog = DialogResult.OK And Not Business.xMS_Date.Equals("") Then
                        fMain.xMetastock("", Business.xMS_Date, "")
                    End If
                Else
                    fMain.xYahooFinance("", "")
                End If

            End If

            ' Refreshes before restoring the saved top row, focus and selection.
            SecurityFormRefresh()

            gv.TopRowIndex = TV
            gv.FocusedRowHandle = RH
            gv.SelectRow(RH)
        Catch ex As Exception
            ExceptionMessageItem = ex
            Cursor = Cursors.Default
            Sw.SwHata(ExceptionMessageItem)

        Finally
            ' Also runs for each Exit Sub inside the Try, so the wait cursor never stays on.
            Cursor = Cursors.Default
        End Try

    End Sub


    ''' <summary>
    ''' Disables bsiUS and bsiUA while the auto-filter row has focus and enables them otherwise.
    ''' Each item is changed only if it is currently visible, and any exception is swallowed.
    ''' </summary>
    Private Sub gv_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gv.FocusedRowChanged
        Try
            If e.FocusedRowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
                If fMain.bsiUS.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then fMain.bsiUS.Enabled = False
                If fMain.bsiUA.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then fMain.bsiUA.Enabled = False
            Else
                If fMain.bsiUS.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then fMain.bsiUS.Enabled = True
                If fMain.bsiUA.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then fMain.bsiUA.Enabled = True
            End If
        Catch
        End Try
    End Sub
End Class
