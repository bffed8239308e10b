Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports System.IO
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Partial Public Class fSecurityList
    Inherits DevExpress.XtraEditors.XtraForm

#Region " LAYOUT "
    ''' <summary>
    ''' Asks for confirmation, then loops until a non-empty layout name is typed; answering No at
    ''' the confirmation or at the retry prompt leaves without saving anything.
    ''' </summary>
    Private Sub GrdLayoutAdd(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim vlabel As Object
        If MsgBox("Save Grid Layout?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = vbNo Then Exit Sub


        Do
            vlabel = InputBox("Please type a layout name", "")
            If Len(vlabel) = 0 Then
                If MsgBox("No layout name entered.Retry?", vbYesNo) = vbNo Then Exit Sub
            End If
        Loop Until Len(vlabel) > 0

        ' Apostrophes are doubled so the name can sit inside the quoted SQL literals below, e.g.
        ' O'Neil becomes O''Neil; the unescaped vlabel is what goes to SwSaveGridLayout.
        Dim xLabel As String = CStr(vlabel).Replace("'", "''")

        ' A layout is keyed by form name, grid name and label; if one already exists with this
        ' label, the user must agree to replace it.
        If Sw.Dcount("GLID", "sysGrdLyt", "Frm='" & Me.Name & "' and Grd='" & grd.Name & "' and UserLabel='" & xLabel & "'") > 0 Then
            If DevExpress.XtraEditors.XtraMessageBox.Show("The layout name already defined!Override?", xAppTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then Exit Sub
            ' The old row is deleted before saving, so only one row per form, grid and label
            ' remains after the save.
            Dim xSQL As String = "Delete from sysGrdLyt where Frm='" & Me.Name & "' and Grd='" & grd.Name & "' and UserLabel='" & xLabel & "'"
            Sw.ExecSql(xSQL)
        End If


        Sw.SwSaveGridLayout(grd, gv, vlabel)
        ' The GLID of the row just saved is read back with the same three-part key and stored in
        ' SelLayout as the current layout.
        SelLayout = Sw.cIntX(Sw.ExecSqlScalar("Select GLID from sysGrdLyt where Frm='" & Me.Name & "' and Grd='" & grd.Name & "' and UserLabel='" & xLabel & "'")).ToString

        ' Runs only after the save and the ID lookup, so the new layout row already exists when
        ' these two calls run.
        Sw.MasterMenuUpdate(True)
        MasterMenu()
    End Sub

    ''' <summary>
    ''' Each layout menu item carries its layout ID in Tag; items with an empty Tag do nothing,
    ''' otherwise the layout is loaded by that ID and remembered in SelLayout.
    ''' </summary>
    Private Sub GrdLayout(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If (e.Item.Tag).ToString <> "" Then
            Sw.SwLoadGridLayoutByID(gv, e.Item.Tag)

            SelLayout = e.Item.Tag
        End If
    End Sub

#End Region

#Region "XLS/RTF/HTML/PDF/CSV EXPORT"
    ''' <summary>
    ''' Only this export is wrapped in Try; errors in the other exports are not caught here.
    ''' </summary>
    Public Sub OnXLSClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            Dim xPath As String = Sw.SwShowSaveFileDialog("Microsoft Excel Document", "Microsoft Excel|*.xls")
            ' An empty path skips both the export and the opening of the file.
            If xPath <> "" Then
                gv.ExportToXls(xPath)
                Sw.SwOpenFile(xPath)
            End If
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub

    Public Sub OnXLSXClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim xPath As String = Sw.SwShowSaveFileDialog("Microsoft Excel Document", "Microsoft Excel|*.xlsx")
        If xPath <> "" Then
            gv.ExportToXlsx(xPath)
            Sw.SwOpenFile(xPath)
        End If
    End Sub

    Private Sub OnHTMLClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim xPath As String = Sw.SwShowSaveFileDialog("HTML Document", "HTML Documents|*.html")
        If xPath <> "" Then
            gv.ExportToHtml(xPath)
            Sw.SwOpenFile(xPath)
        End If
    End Sub

    Private Sub OnRTFClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim xPath As String = Sw.SwShowSaveFileDialog("RTF Document", "RTF Documents|*.rtf")
        If xPath <> "" Then
            gv.ExportToRtf(xPath)
            Sw.SwOpenFile(xPath)
        End If
    End Sub

    Private Sub OnPDFClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim xPath As String = Sw.SwShowSaveFileDialog("PDF Document", "PDF Documents|*.pdf")
        If xPath <> "" Then
            gv.ExportToPdf(xPath)
            Sw.SwOpenFile(xPath)
        End If
    End Sub

    Private Sub OnTXTClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim xPath As String = Sw.SwShowSaveFileDialog("TXT Document", "TXT Documents|*.txt")
        If xPath <> "" Then
            gv.ExportToText(xPath)
            Sw.SwOpenFile(xPath)
        End If
    End Sub

    ''' <summary>
    ''' Writes values separated by semicolons; with quoting turned off, a value that itself contains
    ''' a semicolon is written bare.
    ''' </summary>
    Private Sub OnCSVClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim xPath As String = Sw.SwShowSaveFileDialog("CSV File", "CSV (Comma delimiter) (*.csv)|*.csv")
        If xPath <> "" Then
            Dim textOptions As DevExpress.XtraPrinting.TextExportOptions = New DevExpress.XtraPrinting.TextExportOptions()
            textOptions.Separator = ";"
            textOptions.QuoteStringsWithSeparators = False
            ' Value mode writes the underlying cell values instead of their display text.
            textOptions.TextExportMode = DevExpress.XtraPrinting.TextExportMode.Value
            gv.ExportToText(xPath, textOptions)
            Sw.SwOpenFile(xPath)
        End If
    End Sub

#End Region

#Region "FOLDER LOCATION"

    ''' <summary>
    ''' A non-empty folder picked in the dialog is written into the colLocation cell of the focused
    ''' row; Cancel or an empty path leaves the cell unchanged.
    ''' </summary>
    Private Sub repBtnLocation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles repBtnLocation.Click
        Dim openFD As New FolderBrowserDialog
        If openFD.ShowDialog = DialogResult.OK Then
            If openFD.SelectedPath.Equals("") = False Then
                gv.SetFocusedRowCellValue(colLocation, openFD.SelectedPath)
            End If
        End If
    End Sub
#End Region

#Region " HIGHLIGHT "


    ''' <summary>
    ''' Recomputes the AlertH flag of every security from its alerts and rebuilds the bracketed
    ''' lists that the alert tooltip reads.
    ''' </summary>
    Private Sub HiglightControl()
        Try
            ' Every security starts at 0; the passes below raise it to 2 for a triggered action-2
            ' alert, or to 1 for any other security that has alerts.
            Sw.ExecSql("Update tblSecurity set AlertH=0")

            SecListAAS = "" 'SecListAA listesindeki aktif alertleri tutuyor
            SecListIAS = "" 'SecListIA listesindeki aktif alertleri tutuyor

            ' For each action-2 alert the condition is built by concatenation, e.g. XField Price,
            ' XOp > and XValue 10,5 give "SID=12 and Price>10.5"; the comma becomes a dot so the
            ' number reads as a SQL decimal.
            Dim dt As DataTable = Sw.ExecSqlDT("Select lnkSID,XField,XOp,XValue,AlertID from tblSecurityAlert where XAction=2 order by lnkSID")
            For Each dr As DataRow In dt.Rows
                If SwNz.NZ(Sw.ExecSqlScalar("Select count(*) from tblSecurity where SID=" & dr.Item(0) & " and " & dr.Item(1) & dr.Item(2) & dr.Item(3).ToString.Replace(",", ".")), 0) > 0 Then
                    Sw.ExecSql("Update tblSecurity set AlertH=2 where SID=" & dr.Item("lnkSID"))
                    ' Square brackets around the SID keep IndexOf from matching one ID inside
                    ' another, e.g. [1] is not found inside [12].
                    Dim xSID As String = "[" & dr.Item("lnkSID") & "]"
                    ' SecListAA holds each SID at most once, while SecListAAS gets one
                    ' [SID_AlertID] entry per triggered alert; SecListAA and SecListIA are not
                    ' cleared here, so entries from earlier calls remain.
                    If SecListAA.IndexOf(xSID) < 0 Then SecListAA &= xSID

                    SecListAAS &= "[" & dr.Item("lnkSID") & "_" & dr.Item("AlertID") & "]"
                End If
            Next

            ' Second pass over all alerts, whatever their action: a SID with no triggered alert
            ' gets AlertH 1, and any alert that is not in SecListAAS is recorded in the inactive
            ' lists.
            Dim dt1 As DataTable = Sw.ExecSqlDT("Select lnkSID,XField,XOp,XValue,AlertID from tblSecurityAlert order by lnkSID")
            For Each dr As DataRow In dt1.Rows
                Dim xSID As String = "[" & dr.Item("lnkSID") & "]"

                If SecListAA.IndexOf(xSID) < 0 Then
                    Sw.ExecSql("Update tblSecurity set AlertH=1 where SID=" & dr.Item(0))
                End If

                If SecListAAS.IndexOf("[" & dr.Item("lnkSID") & "_" & dr.Item("AlertID") & "]") < 0 Then
                    If SecListIA.IndexOf(xSID) < 0 Then SecListIA &= xSID

                    SecListIAS &= "[" & dr.Item("lnkSID") & "_" & dr.Item("AlertID") & "]"
                End If
            Next

            SecListD &= "}"
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub

#End Region

#Region " ALERT "
    ''' <summary>
    ''' Supplies tooltips for the grid: alert details on colAlert, the security description on
    ''' colSymbol, the last update time on colPrice, and the caption on column headers.
    ''' </summary>
    Private Sub ToolTipController1_GetActiveObjectInfo(ByVal sender As Object, ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs) Handles ToolTipController1.GetActiveObjectInfo
        ' Other controls get no tooltip here; e.Info is not touched for them.
        If e.SelectedControl Is grd = False Then Exit Sub
        Dim res As DevExpress.Utils.ToolTipControlInfo = Nothing
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(grd.GetViewAt(e.ControlMousePosition), DevExpress.XtraGrid.Views.Grid.GridView)
            If view Is Nothing Then Return
            ' Retrieve the hit information about the view at the given point.
            Dim info As GridHitInfo = view.CalcHitInfo(e.ControlMousePosition)

            If info.InRowCell Then
                If info.Column.Name = "colAlert" Then
                    Dim xSID As Long = gv.GetRowCellValue(info.RowHandle, "SID")

                    Dim res3 As String = ""

                    ' Only SIDs listed in SecListAA, which HiglightControl fills, get an active
                    ' section.
                    If SecListAA.IndexOf("[" & xSID & "]") > -1 Then
                        res3 &= "Active Alert" & vbCrLf
                        Dim TMP As String = SecListAAS
                        Dim xP As Integer = TMP.IndexOf("[" & xSID & "_")
                        Dim xAlert As Long
                        Dim dtAL As DataTable
                        Dim dr As DataRow
                        Do While xP > -1
                            ' Reads the AlertID between "[SID_" and "]"; with SecListAAS
                            ' "[12_7][12_9]" and xSID 12, xP is 0, the start is 0+2+2=4, the end
                            ' bracket is at 5, so the length is 1 and the result is 7.
                            xAlert = CLng(TMP.Substring(xP + 2 + xSID.ToString.Length, TMP.IndexOf("]", xP) - (xP + 2 + xSID.ToString.Length)))
                            dtAL = Sw.ExecSqlDT("Select XField,XOp,XValue from tblSecurityAlert where AlertID=" & xAlert)
                            For Each dr In dtAL.Rows
                                res3 &= dr.Item(0) & dr.Item(1) & dr.Item(2) & vbCrLf
                            Next
                            ' The entry just read is removed, so the next IndexOf finds the
                            ' following alert for this SID, e.g. "[12_9]"; the loop ends once none
                            ' are left.
                            TMP = TMP.Replace("[" & xSID & "_" & xAlert & "]", "")


                            xP = TMP.IndexOf("[" & xSID & "_")
                        Loop
                    End If

                    ' Same parsing as above, run over SecListIAS to list the alerts that did not
                    ' trigger.
                    If SecListIA.IndexOf("[" & xSID & "]") > -1 Then
                        res3 &= "Inactive Alert" & vbCrLf
                        Dim TMP As String = SecListIAS
                        Dim xP As Integer = TMP.IndexOf("[" & xSID & "_")
                        Dim xAlert As Long
                        Dim dtAL As DataTable
                        Dim dr As DataRow
                        Do While xP > -1
                            xAlert = CLng(TMP.Substring(xP + 2 + xSID.ToString.Length, TMP.IndexOf("]", xP) - (xP + 2 + xSID.ToString.Length)))
                            dtAL = Sw.ExecSqlDT("Select XField,XOp,XValue from tblSecurityAlert where AlertID=" & xAlert)
                            For Each dr In dtAL.Rows
                                res3 &= dr.Item(0) & dr.Item(1) & dr.Item(2) & vbCrLf
                            Next
                            TMP = TMP.Replace("[" & xSID & "_" & xAlert & "]", "")


                            xP = TMP.IndexOf("[" & xSID & "_")

                        Loop
                    End If

                    res = New DevExpress.Utils.ToolTipControlInfo( _
                        New CellToolTipInfo(info.RowHandle, info.Column, "cell") _
                        , res3)


                ElseIf info.Column.Name = "colSymbol" Then 'ItemSymbol
                    Dim xSID As Long = gv.GetRowCellValue(info.RowHandle, "SID")
                    Dim res1 As String = Sw.Dlookup("Description", "tblSecurity", "SID=" & xSID)
                    If res1.Equals("") = False Then
                        res = New DevExpress.Utils.ToolTipControlInfo( _
                         New CellToolTipInfo(info.RowHandle, info.Column, "cell") _
                         , res1)

                    End If
                ElseIf info.Column.Name = "colPrice" Then
                    ' The timestamp tooltip is built only when colLastUpdate has a value, with the
                    ' source from colLastUpdateSrc shown in brackets.
                    If gv.GetRowCellValue(info.RowHandle, colLastUpdate).ToString.Equals("") = False Then
                        Dim res1 As String = "Last Updated (" & gv.GetRowCellValue(info.RowHandle, colLastUpdateSrc) & ") : " & SwFormatDateTT(gv.GetRowCellValue(info.RowHandle, colLastUpdate))
                        res = New DevExpress.Utils.ToolTipControlInfo( _
                         New CellToolTipInfo(info.RowHandle, info.Column, "cell") _
                         , res1)
                    End If
                    ' Exit Sub still passes through Finally, so the tooltip built above is
                    ' assigned.
                    Exit Sub

                End If
            Else
                ' Set tooltip information for column headers.
                res = New DevExpress.Utils.ToolTipControlInfo( _
                info.Column, info.Column.Caption)
            End If
        Catch
        Finally
            e.Info = res
        End Try
    End Sub


#End Region

    ''' <summary>
    ''' The current visible indexes of the price status, symbol and alert columns are read on each
    ''' drag, and a column drop at any of those three positions is refused, so the other columns
    ''' cannot be placed there.
    ''' </summary>
    Private Sub gv_DragObjectOver(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.DragObjectOverEventArgs) Handles gv.DragObjectOver
        If TypeOf e.DragObject Is GridColumn Then
            inxPS = colPriceStatus.VisibleIndex
            inxSY = colSymbol.VisibleIndex
            inxAL = colAlert.VisibleIndex

            If e.DropInfo.Index = inxPS Or e.DropInfo.Index = inxSY Or e.DropInfo.Index = inxAL Then e.DropInfo.Valid = False
        End If
    End Sub

    Private Sub cUpdate_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cUpdate.SelectedIndexChanged
        ' When the Yahoo Finance source is chosen and neither pStart nor pStop is showing, the
        ' update timers are started through pStop_Click; if pStop is already showing, Timer1 is
        ' only disabled.
        If cUpdate.Text.Equals("Yahoo Finance") = True Then
            pDate.Visible = False
            MetastockUpdate.Visible = False
            labDate.Visible = False
            If pStop.Visible = False Then
                If pStart.Visible = False Then
                    pStop.Visible = True
                    ' pStop_Click sets Timer1.Interval again when AU_Type is 3 or any value other
                    ' than 1; only with AU_Type 1 does this value stay.
                    Timer1.Interval = AU_Time * xMinuteFactor
                    pStop_Click(Nothing, Nothing)
                End If
            Else
                Timer1.Enabled = False
            End If
        Else
            ' For any other source, the date controls come back, both timers stop, and neither
            ' pStart nor pStop is shown.
            pDate.Visible = True
            MetastockUpdate.Visible = True
            labDate.Visible = True
            pStart.Visible = False
            pStop.Visible = False
            Timer1.Enabled = False
            Me.Timer2.Enabled = False
            fMain.bsiTime.Visibility = BarItemVisibility.Never
            fMain.bsiStop.Visibility = BarItemVisibility.Always
            fMain.bsiStart.Visibility = BarItemVisibility.Never


        End If
    End Sub

#Region " CONTROL PANEL ACTIONS "

    ''' <summary>
    ''' pStart is the button visible while automatic updates run; clicking it stops both timers,
    ''' hides the countdown and shows pStop again.
    ''' </summary>
    Private Sub pStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pStart.Click
        pStart.Visible = False
        pStop.Visible = True
        Timer1.Enabled = False
        fMain.bsiTime.Caption = ""
        fMain.bsiTime.Visibility = BarItemVisibility.Never
        fMain.bsiStop.Visibility = BarItemVisibility.Always
        fMain.bsiStart.Visibility = BarItemVisibility.Never
        Timer2.Enabled = False
    End Sub

    ''' <summary>
    ''' pStop starts automatic updates according to AU_Type; type 1 only resets the buttons and
    ''' keeps Timer1 off.
    ''' </summary>
    Private Sub pStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pStop.Click
        Try
            Select Case AU_Type
                Case 1 'manually
                    pStart.Visible = False
                    pStop.Visible = True
                    Timer1.Enabled = False
                Case 3
                    ' Without a connection nothing changes; the message is shown only when xLoad
                    ' is True.
                    If GotInternet() = False Then
                        If xLoad Then Sw.SwMsgE("Please check your internet connection!")
                        Exit Sub
                    End If

                    pStart.Visible = True
                    pStop.Visible = False
                    ' Timer2 ticks every xMinuteFactor and KalanSure starts at AU_Time*60, so
                    ' Timer1 fires after that many Timer2 ticks, e.g. AU_Time 5 gives KalanSure
                    ' 300 and a Timer1 interval of 300*xMinuteFactor.
                    Timer1.Interval = AU_Time * xMinuteFactor * 60
                    Timer1.Enabled = True
                    fMain.bsiTime.Caption = ""
                    Timer2.Interval = xMinuteFactor
                    KalanSure = AU_Time * 60
                    Timer2.Enabled = True
                    fMain.bsiTime.Visibility = BarItemVisibility.Always
                    fMain.bsiStop.Visibility = BarItemVisibility.Never
                    fMain.bsiStart.Visibility = BarItemVisibility.Always
                ' Same as type 3, except that Timer2_Tick is also called at once rather than
                ' waiting for the first tick.
                Case Else 'yahoo
                    If GotInternet() = False Then
                        If xLoad Then Sw.SwMsgE("Please check your internet connection!")
                        Exit Sub
                    End If

                    pStart.Visible = True
                    pStop.Visible = False
                    Timer1.Interval = AU_Time * xMinuteFactor * 60
                    Timer1.Enabled = True
                    fMain.bsiTime.Caption = ""
                    Timer2.Interval = xMinuteFactor
                    KalanSure = AU_Time * 60
                    Timer2.Enabled = True
                    Timer2_Tick(Nothing, Nothing)
                    fMain.bsiTime.Visibility = BarItemVisibility.Always
                    fMain.bsiStop.Visibility = BarItemVisibility.Never
                    fMain.bsiStart.Visibility = BarItemVisibility.Always
            End Select


        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the countdown, runs the Yahoo Finance download and refreshes the data, showing either
    ''' the completion time or the error message in bsiDownload.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try

            fMain.bsiTime.Caption = ""
            fMain.bsiTime.Visibility = BarItemVisibility.Never


            fMain.bsiDownload.Caption = "Downloading..."
            fMain.bsiDownload.Visibility = BarItemVisibility.Always


            fMain.xYahooFinance("", "")

            DataRefresh()

            fMain.bsiDownload.Caption = "Last update from Yahoo Finance: " & Today.ToShortDateString & " " & Now.ToLongTimeString


        Catch ex As Exception
            fMain.bsiDownload.Caption = "Download failed: " & ex.Message
        Finally
            ' Runs in Finally, so the timers and KalanSure are set up again after a failed
            ' download too, unless the internet check in pStop_Click fails.
            pStop_Click(sender, e)
        End Try
    End Sub

#End Region

End Class
