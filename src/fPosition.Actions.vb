' Handles the position form's grid, chart, tab and button events. Prices come in from MetaStock or
' Yahoo Finance through fMain. Position totals and rows are saved as a dated snapshot in the
' history tables, and the target-allocation table is cleared or rebuilt from current percentages.
' Handlers that change data finish by calling btnShowMe_Click. A shared KalanSure counter drives
' the status-bar countdown, and the dialog-set xMS_Date carries the chosen MetaStock date.
Imports System.Data.SQLite
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports QUAMENO.Business

Partial Public Class fPosition
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Rejects dropping a dragged column at the visible positions of the status, symbol and alert
    ''' columns, so they keep their places. The indexes are read on every drag because they shift as
    ''' other columns move.
    ''' </summary>
    Private Sub gvPX_DragObjectOver(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.DragObjectOverEventArgs) Handles gvPX.DragObjectOver
        If TypeOf e.DragObject Is GridColumn Then
            inxPS = colPrStatus.VisibleIndex
            inxSY = colSymbol.VisibleIndex
            inxAL = colAlertH.VisibleIndex
            If e.DropInfo.Index = inxPS Or e.DropInfo.Index = inxSY Or e.DropInfo.Index = inxAL Then e.DropInfo.Valid = False
        End If
    End Sub

    ''' <summary>
    ''' Counts KalanSure down by one per tick and shows the remainder as m:ss in fMain's status bar.
    ''' For example, 125 becomes 124, giving Dak=2 and Sn=4, shown as "2:04". A value of 10 becomes
    ''' 9, shown as "0:09". Once the counter reaches zero the caption is no longer touched.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Dim strRet As String
        If KalanSure > 0 Then
            KalanSure -= 1
            If KalanSure >= 60 Then
                ' Integer division gives whole minutes, and the next line takes the leftover
                ' seconds.
                Dim Dak As Long = KalanSure \ 60
                Dim Sn As Long = KalanSure - (Dak * 60)
                ' Prefixing "0" and keeping the right two characters pads the seconds to two
                ' digits.
                strRet = Dak.ToString & ":" & Strings.Right("0" & Sn.ToString, 2)
            Else
                strRet = "0:" & Strings.Right("0" & KalanSure.ToString, 2)
            End If
            fMain.bsiTime.Caption = "Next Update : " & strRet
            fMain.bsiTime.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If
    End Sub

    ''' <summary>
    ''' Only the MetaStock source triggers a download, and it needs a date. Any other non-empty
    ''' source passes the first check and does nothing.
    ''' </summary>
    Private Sub MetastockUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MetastockUpdate.Click
        If pSource.Text.Equals("") Then Sw.SwMsgE("Please select a source!") : Exit Sub
        Try
            If pSource.Text.Equals("MetaStock") Then
                If pDate.Text.Equals("") Then Sw.SwMsgE("Please type Update Date for MetaStock") : pDate.Focus() : Exit Sub
                Me.Cursor = Cursors.WaitCursor
                fMain.bsiDownload.Caption = "Downloading..."
                fMain.bsiDownload.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
                ' Prices are fetched before exchange rates for the same date, and both finish
                ' before the caption changes and the grid is reloaded.
                fMain.xMetastock("", pDate.Text, "")
                fMain.xMetastockXR("", pDate.Text)
                fMain.bsiDownload.Caption = "Last update from MetaStock : " & pDate.Text & " EOD"
                btnShowMe_Click(sender, e)
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Sw.SwHata(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Paints each top-level group footer in the colour stored in tblSecurityTypes for the row
    ''' whose ID equals the group's collnkSTID summary. An empty summary or colour leaves the
    ''' default drawing. Errors are swallowed so painting never throws.
    ''' </summary>
    Private Sub gvTAT_CustomDrawRowFooter(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles gvTAT.CustomDrawRowFooter
        Try
            Dim View As GridView = DirectCast(sender, GridView)
            If View.GetRowLevel(e.RowHandle) = 0 Then
                If Not View.GetRowSummaryItem(e.RowHandle, collnkSTID).Value.ToString.Equals("") Then
                    Dim ColorStr As String = Sw.Dlookup("Color", "tblSecurityTypes", "ID=" & View.GetRowSummaryItem(e.RowHandle, collnkSTID).Value)
                    If Not ColorStr.Equals("") Then
                        Dim Clr As Color = ColorTranslator.FromHtml(ColorStr)
                        ' A gradient with the same start and end colour gives a solid fill.
                        Dim brush As Brush = New System.Drawing.Drawing2D.LinearGradientBrush(e.Bounds, Clr, Clr, 90)
                        e.Graphics.FillRectangle(brush, e.Bounds)
                        brush.Dispose()
                        ControlPaint.DrawBorder3D(e.Graphics, e.Bounds, Border3DStyle.RaisedInner)
                        ' Handled stops the grid from drawing its own footer over the fill.
                        e.Handled = True
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation (the default button is No), every row in tblTargets is deleted and
    ''' btnShowMe_Click runs with Nothing as its event args.
    ''' </summary>
    Private Sub btnMoveT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveT.Click
        Try
            If XtraMessageBox.Show("Your target data will be deleted.Continue?", xAppTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            Dim StrS As String = "Delete from tblTargets"
            Sw.ExecSql(StrS)
            btnShowMe_Click(sender, Nothing)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Sw.SwHata(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The two target buttons work only on the tpTAA tab. Entering that tab also checks every
    ''' portfolio in lstPF.
    ''' </summary>
    Private Sub xtc_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles xtc.SelectedPageChanged
        If e.Page Is tpTAA Then
            lstPF.CheckAll()
            btnMoveT.Enabled = True
            btnCopyC2T.Enabled = True
        Else
            btnMoveT.Enabled = False
            btnCopyC2T.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Colours Gain and GainP cells red when negative and green when positive, leaving zero and the
    ''' focused row in the default colour. The brackets force whole-name matches, so a field named
    ''' "ain" does not match inside "[Gain]".
    ''' </summary>
    Private Sub gvPX_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gvPX.RowCellStyle
        Try
            If e.RowHandle <> gvPX.FocusedRowHandle Then
                If "[Gain],[GainP]".IndexOf("[" & e.Column.FieldName & "]") <> -1 Then
                    ' CellValue is an Object, so these comparisons depend on late binding. A
                    ' non-numeric value would throw and be rethrown by the Catch.
                    If e.CellValue < 0 Then e.Appearance.ForeColor = Color.Red : Exit Sub
                    If e.CellValue > 0 Then e.Appearance.ForeColor = Color.Green : Exit Sub
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same colour rules for the gvPXS grid.
    ''' </summary>
    Private Sub gvPXS_RowCellStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gvPXS.RowCellStyle
        Try
            If e.RowHandle <> gvPXS.FocusedRowHandle Then
                If "[Gain],[GainP]".IndexOf("[" & e.Column.FieldName & "]") <> -1 Then
                    If e.CellValue < 0 Then e.Appearance.ForeColor = Color.Red : Exit Sub
                    If e.CellValue > 0 Then e.Appearance.ForeColor = Color.Green : Exit Sub
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Each double-click opens a new fGraph3 window as an MDI child of fMain.
    ''' </summary>
    Private Sub ChartControl3_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChartControl3.DoubleClick
        Dim GF As New fGraph3
        GF.MdiParent = fMain
        GF.Show()
    End Sub

    ''' <summary>
    ''' Colours each chart point by matching its argument against TypeName in tblSecurityTypes.
    ''' Single quotes are doubled to keep the SQL literal intact, and an empty argument or a failed
    ''' lookup leaves the default colour.
    ''' </summary>
    Private Sub ChartControl1_CustomDrawSeriesPoint(ByVal sender As Object, ByVal e As DevExpress.XtraCharts.CustomDrawSeriesPointEventArgs) Handles ChartControl1.CustomDrawSeriesPoint
        Try
            If e.SeriesPoint.Argument.ToString.Equals("") Then Exit Sub
            Dim ClStr As String = Sw.Dlookup("Color", "tblSecurityTypes", "TypeName='" & e.SeriesPoint.Argument.ToString.Replace("'", "''") & "'")
            If Not ClStr.Equals("") Then
                e.SeriesDrawOptions.Color = ColorTranslator.FromHtml(ClStr)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Saves the current position as a history snapshot. A tblH header row holds the totals, and
    ''' copies of tblPositionG and tblPosition rows are linked to it through lnkHID. Nothing is
    ''' saved when tblPositionG is empty.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim pc As Long = Sw.cIntX(Sw.Dcount("*", "tblPositionG", ""))
            If pc = 0 Then Sw.SwMsgE("Current position is empty!") : Exit Sub
            If XtraMessageBox.Show("Confirm saving position?", xAppTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            Dim BaseValue, Gain, BaseCost, GainP As Decimal
            BaseValue = Sw.cDecX(Sw.Dsum("BaseValue", "tblPositionG", ""))
            Gain = Sw.cDecX(Sw.Dsum("Gain", "tblPositionG", ""))
            BaseCost = Sw.cDecX(Sw.Dsum("BaseCost", "tblPositionG", ""))
            ' The zero-cost guard avoids division by zero. For example, Gain 50 and BaseCost 1000
            ' give a GainP of 5.
            GainP = If(BaseCost = 0, 0D, Gain / BaseCost * 100)
            Dim d As DateTime
            d = Now
            ' Converts the long time string to 24-hour HH:mm:ss. For example, "3:05:09 PM" is
            ' padded to "03:05:09 PM", the hour becomes 3 Mod 12 + 12 = 15, and the string is cut
            ' to "15:05:09". "12:30:00 PM" keeps 12, and "12:10:00 AM" becomes "00:10:00".
            Dim cT As String = d.ToLongTimeString
            If cT.IndexOf(":") = 1 Then cT = "0" & cT
            If cT.IndexOf("PM") <> -1 Then
                Dim H As Integer = (Sw.cIntX(Strings.Left(cT, 2)) Mod 12) + 12
                cT = H.ToString & cT.Substring(2, cT.Length - 2)
            ElseIf cT.IndexOf("AM") <> -1 AndAlso cT.StartsWith("12") Then
                cT = "00" & cT.Substring(2, cT.Length - 2)
            End If
            ' Cutting to eight characters drops the AM/PM suffix.
            cT = cT.Substring(0, 8)
            Dim StrValueTime As String = "'" & Sw.SqlTar(Today.Date) & " " & cT & "'"
            If pSource.Text.Equals("MetaStock") Then
                If pDate.Text.Equals("") Then Me.Cursor = Cursors.Default : Sw.SwMsgE("Please Type Date for MetaStock update!") : Exit Sub
                ' MetaStock snapshots are stamped at the end of the chosen date. Saving the same
                ' date again therefore finds the existing header and takes the overwrite path.
                StrValueTime = "'" & Sw.SqlTar(pDate.EditValue) & " 23:59:59'"
            End If
            ' A snapshot with exactly the same HDate is replaced only after confirmation. Its
            ' child rows are deleted before the header row.
            Dim HID As Long = Sw.cIntX(Sw.ExecSqlScalar("Select HID from tblH where HDate=" & StrValueTime))
            If HID <> 0 Then
                Me.Cursor = Cursors.Default
                If XtraMessageBox.Show("Overwrite Existing?", xAppTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
                Me.Cursor = Cursors.WaitCursor
                Sw.ExecSql("Delete from tblH_Position where lnkHID=" & HID)
                Sw.ExecSql("Delete from tblH_PositionG where lnkHID=" & HID)
                Sw.ExecSql("Delete from tblH where HID=" & HID)
            End If
            ' Commas are replaced with dots so that cultures using a decimal comma still produce
            ' valid SQL numbers. The insert and max(HID) run as one batch, and the largest HID is
            ' taken as the new row's ID.
            Dim strs As String = "Insert into tblH (HDate,BaseValue,Gain,GainP)values (" & StrValueTime & "," & BaseValue.ToString.Replace(",", ".") & "," & Gain.ToString.Replace(",", ".") & "," & GainP.ToString.Replace(",", ".") & ");Select max(HID) from tblH"
            Dim HistID As Long = Sw.cIntX(Sw.ExecSqlScalar(strs))
            ' A zero HistID means no ID came back, so no rows are copied and a failure is
            ' reported.
            If HistID <> 0 Then
                strs = "Insert into tblH_PositionG (lnkHID, Portfolio, Type, Sector, Size, PrStatus, Symbol, AlertH, Description, Quantity, Cost, Price, Value, AccInt, Currency, XRate, BaseValue, CurrentP, XRSource, PrSource, Gain, GainP,BaseCost,CostT) " & _
                " Select " & HistID & ", Portfolio, Type, Sector, Size, PrStatus, Symbol, AlertH, Description, Quantity, Cost, Price, Value, AccInt, Currency, XRate, BaseValue, CurrentP, XRSource, PrSource, Gain, GainP,BaseCost,CostT from tblPositionG"
                Sw.ExecSql(strs)
                strs = "Insert into tblH_Position (lnkHID, Portfolio, Type, Sector, Size, PrStatus, Symbol, AlertH, Description, Quantity, Cost, Price, Value, AccInt, Currency, XRate, BaseValue, CurrentP, XRSource, PrSource, Gain, GainP,BaseCost,CostT) " & _
                "Select " & HistID & ", Portfolio, Type, Sector, Size, PrStatus, Symbol, AlertH, Description, Quantity, Cost, Price, Value, AccInt, Currency, XRate, BaseValue, CurrentP, XRSource, PrSource, Gain, GainP,BaseCost,CostT from tblPosition"
                Sw.ExecSql(strs)
                Me.Cursor = Cursors.Default
                Sw.SwMsgI("Position saved successfully!")
            Else
                Me.Cursor = Cursors.Default
                Sw.SwMsgE("Save operation failed!")
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Sw.SwHata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A Src of 2 asks for a MetaStock date through fMetastockDate, which sets xMS_Date. Cancelling
    ''' or leaving the date empty skips the download but still runs btnShowMe_Click. Any other Src
    ''' value downloads from Yahoo Finance.
    ''' </summary>
    Public Sub UpdateAll(Optional ByVal Src As Integer = 1, Optional ByVal Tip As Integer = 1)
        Try
            If Src = 2 Then
                xMS_Date = ""
                ' Because And does not short-circuit, both conditions are evaluated after the
                ' dialog closes, and this is when xMS_Date has been set.
                If fMetastockDate.ShowDialog() = Windows.Forms.DialogResult.OK And Not xMS_Date.Equals("") Then
                    fMain.xMetastock("", xMS_Date, "")
                    fMain.xMetastockXR("", xMS_Date)
                End If
            Else
                fMain.xYahooFinance("", "")
                fMain.xYahooFinanceXR("")
            End If
            btnShowMe_Click(Nothing, System.EventArgs.Empty)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Sw.SwHata(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Builds and previews the printable link that matches the selected tab. Other tabs do nothing,
    ''' and errors are ignored silently.
    ''' </summary>
    Public Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            If xtc.SelectedTabPage Is tpPosition Then
                PrintableComponentLink1.CreateDocument()
                PrintableComponentLink1.ShowPreview()
            ElseIf xtc.SelectedTabPage Is tpTAA Then
                PrintableComponentLink2.CreateDocument()
                PrintableComponentLink2.ShowPreview()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnCopyC2T_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopyC2T.Click
        Try
            If XtraMessageBox.Show("Your target data will be deleted.Continue?", xAppTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            ' Replaces all targets with the current percentages from vTAA_P, excluding the row
            ' with ID 9. The delete and insert run as one batch.
            Dim StrS As String = "Delete from tblTargets;Insert into tblTargets (lnkSTID,lnkSectorID,lnkSizeID,Target) Select ID,SectorID,SizeID,CurrentP from vTAA_P where ID<>9"
            Sw.ExecSql(StrS)
            btnShowMe_Click(sender, Nothing)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Sw.SwHata(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Any exception from CreateData is reported through Sw.SwHata instead of escaping the handler.
    ''' </summary>
    Private Sub btnWarn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWarn.Click
        Try
            CreateData()
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Replaces the group footer's GainP with a value computed from group summaries 4 and 6, used
    ''' here as Gain and BaseCost. A BaseCost of zero shows "0.00 %".
    ''' </summary>
    Private Sub gvPX_CustomDrawRowFooterCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles gvPX.CustomDrawRowFooterCell
        Try
            Dim View As GridView = DirectCast(sender, GridView)
            If View.GetRowLevel(e.RowHandle) = 0 Then
                If e.Column Is colGainP Then
                    Dim Gain As Decimal = Sw.cDecX(gvPX.GetGroupSummaryValue(e.RowHandle, gvPX.GroupSummary(4)))
                    Dim BaseCost As Decimal = Sw.cDecX(gvPX.GetGroupSummaryValue(e.RowHandle, gvPX.GroupSummary(6)))
                    If BaseCost <> 0 Then
                        Dim GainP As Decimal = Gain / BaseCost * 100
                        ' The sign always follows Gain. For example, Gain -20 and BaseCost -400
                        ' give 5, which is flipped to -5 and drawn in red.
                        If (Gain < 0 And GainP > 0) Or (Gain > 0 And GainP < 0) Then GainP = -GainP
                        e.Info.DisplayText = String.Format("{0:n2} %", GainP)
                        If GainP < 0 Then e.Appearance.ForeColor = Color.Red
                    Else
                        e.Info.DisplayText = String.Format("{0:n2} %", 0)
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

#Region " Windows Form Designer generated code "

#End Region


End Class
