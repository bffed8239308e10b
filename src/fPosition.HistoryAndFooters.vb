' Loads a saved snapshot of positions into the working position tables, rebuilds the tblTAA
' allocation table from it, and handles the display side of the position form. FillHistory clears
' tblPosition and tblPositionG, copies the rows linked to xHID from the history tables, then calls
' HistoryTAA and only then FillAdapter. HistoryTAA works on tblTAA in a fixed order: current
' amounts, targets, percentages, missing target rows, rebalancing gaps, then target amounts. The
' grid event handlers colour top-level group footers by security type, compute the gain-percent
' footer and blank out cash-row cells. The remaining handlers toggle the portfolio panel, group
' expansion and price-source controls, reloading through btnShowMe_Click.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel

Partial Public Class fPosition
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FillHistory()
        Try
            Dim vSQL As String

            ' Both working tables are emptied first, so when no snapshot is found below,
            ' FillAdapter still runs, against empty position tables.
            vSQL = "Delete from tblPosition;Delete from tblPositionG"
            Sw.ExecSql(vSQL)

            ' A zero xHID, or an ID with no tblH row, stops here after refilling; HistoryTAA is
            ' skipped, so tblTAA keeps whatever it held before.
            If xHID = 0 Then FillAdapter() : Exit Sub
            If Sw.Dcount("*", "tblH", "HID=" & xHID) = 0 Then FillAdapter() : Exit Sub

            ' The group table and the detail table get the same column list, each from its own
            ' history table filtered on lnkHID; HistoryTAA reads tblPositionG, so these inserts
            ' must come before it.
            vSQL = "Insert into tblPositionG (Portfolio, Type, Sector, Size, PrStatus, Symbol, AlertH, Description, Quantity, Cost, Price, Value, AccInt, Currency, XRate, BaseValue, CurrentP, XRSource, PrSource, Gain, GainP,BaseCost,CostT)  Select Portfolio, Type, Sector, Size, PrStatus, Symbol, AlertH, Description, Quantity, Cost, Price, Value, AccInt, Currency, XRate, BaseValue, CurrentP, XRSource, PrSource, Gain, GainP,BaseCost,CostT from tblH_PositionG where lnkHID=" & xHID
            Sw.ExecSql(vSQL)

            vSQL = "Insert into tblPosition (Portfolio, Type, Sector, Size, PrStatus, Symbol, AlertH, Description, Quantity, Cost, Price, Value, AccInt, Currency, XRate, BaseValue, CurrentP, XRSource, PrSource, Gain, GainP,BaseCost,CostT)  Select Portfolio, Type, Sector, Size, PrStatus, Symbol, AlertH, Description, Quantity, Cost, Price, Value, AccInt, Currency, XRate, BaseValue, CurrentP, XRSource, PrSource, Gain, GainP,BaseCost,CostT from tblH_Position where lnkHID=" & xHID
            Sw.ExecSql(vSQL)

            ' tblTAA is rebuilt only after both position tables hold the snapshot, and before the
            ' adapters are refilled.
            HistoryTAA()
            FillAdapter()
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds tblTAA from scratch: one row per non-cash Type/Sector/Size from vTAA with its
    ''' amount in Current, plus one CASH row, then target and current percentages, rebalancing gaps
    ''' and targeted amounts. Any error stops the remaining steps and goes to Sw.SwHata, leaving
    ''' tblTAA partly built.
    ''' </summary>
    Private Sub HistoryTAA()
        Try
            Dim vSQL As String
            Dim vDT As DataTable
            Dim vTV As Double
            ' vTV starts as the total base value of tblPositionG, but it is reassigned to the sum
            ' of tblTAA.Current before any percentage is written.
            vTV = Sw.Dsum("BaseValue", "tblPositionG", "")
            vSQL = ""
            ' Cash is excluded here and added as its own row with XOrder 0, taken from the
            ' tblPositionG row whose Symbol is CASH.
            vSQL = "Delete from tblTAA;Insert into tblTAA (Type,Sector,Size,Current) Select Type,Sector,Size,AMT from vTAA where Type<>'CASH'"
            Sw.ExecSql(vSQL)
            ' Numbers are built into the SQL text, so Replace(",", ".") turns a comma decimal
            ' separator into the dot the SQL needs.
            vSQL = "Insert into tblTAA (Type,Sector,Size,Current,XOrder) Values ('CASH',null,null,round(" & Sw.cDecX(Sw.Dlookup("BaseValue", "tblPositionG", "Symbol='CASH'")).ToString.Replace(",", ".") & ",2),0)"
            Sw.ExecSql(vSQL)
            vSQL = "Select Type,Sector,Size from vTAA"
            vDT = Sw.ExecSqlDT(vSQL)
            If vDT.Rows.Count > 0 Then
                For i = 0 To vDT.Rows.Count - 1
                    ' The branch depends on which keys are blank. No Sector and no Size looks up a
                    ' type-level target, a Size looks up the full Type/Sector/Size target, and a
                    ' Sector without a Size looks up the Type/Sector target. For example, Type
                    ' EQUITY with Sector TECH and a blank Size takes the last branch. Quotes in
                    ' key values are doubled so the SQL literals stay intact.
                    If vDT.Rows(i).Item(2).ToString.Equals("") And vDT.Rows(i).Item(1).ToString.Equals("") Then
                        ' The WHERE clause here names only Type, so it sets TargetedP on every
                        ' tblTAA row of that type. A more specific row updated later overwrites
                        ' its own value.
                        vSQL = "Update tblTAA set TargetedP=" & Sw.cDecX(Sw.Dlookup("Target", "vTargets", "Type='" & vDT.Rows(i).Item(0).ToString.Replace("'", "''") & "'")).ToString.Replace(",", ".") & " where Type='" & vDT.Rows(i).Item(0).ToString.Replace("'", "''") & "'"
                    ElseIf Not vDT.Rows(i).Item(2).ToString.Equals("") Then
                        vSQL = "Update tblTAA set TargetedP=" & Sw.cDecX(Sw.Dlookup("Target", "vTargets", "Type='" & vDT.Rows(i).Item(0).ToString.Replace("'", "''") & "' and Sector='" & vDT.Rows(i).Item(1).ToString.Replace("'", "''") & "' and Size='" & vDT.Rows(i).Item(2).ToString.Replace("'", "''") & "'")).ToString.Replace(",", ".") & " where Type='" & vDT.Rows(i).Item(0).ToString.Replace("'", "''") & "' and Sector='" & vDT.Rows(i).Item(1).ToString.Replace("'", "''") & "' and Size='" & vDT.Rows(i).Item(2).ToString.Replace("'", "''") & "'"
                    Else
                        vSQL = "Update tblTAA set TargetedP=" & Sw.cDecX(Sw.Dlookup("Target", "vTargets", "Type='" & vDT.Rows(i).Item(0).ToString.Replace("'", "''") & "' and Sector='" & vDT.Rows(i).Item(1).ToString.Replace("'", "''") & "'")).ToString.Replace(",", ".") & " where Type='" & vDT.Rows(i).Item(0).ToString.Replace("'", "''") & "' and Sector='" & vDT.Rows(i).Item(1).ToString.Replace("'", "''") & "'"
                    End If
                    Sw.ExecSql(vSQL)
                Next
            End If
            vSQL = "Update tblTAA set TargetedP=round(Current/" & vTV.ToString.Replace(",", ".") & "*100,2)"
            ' Percentages use the sum of Current over all rows, cash included: Current 250 of a
            ' 1000 total gives CurrentP 25.00. A zero total sets every CurrentP to 0 instead of
            ' dividing.
            vTV = Sw.Dsum("Current", "tblTAA", "")
            If vTV <> 0 Then
                vSQL = "Update tblTAA set CurrentP=round(Current/" & vTV.ToString.Replace(",", ".") & "*100,2)"
                Sw.ExecSql(vSQL)
            Else
                vSQL = "Update tblTAA set CurrentP=0"
                Sw.ExecSql(vSQL)
            End If
            ' A row with no target left TargetedP null; it becomes 0 with no rebalancing.
            vSQL = "Update tblTAA set TargetedP=0,Rebalancing=0 where TargetedP is null"
            Sw.ExecSql(vSQL)
            vSQL = "Update tblTAA set CurrentP=0 where CurrentP is null"
            Sw.ExecSql(vSQL)
            ' Rebalancing is computed only where a target exists. TargetedP 30 and CurrentP 25
            ' give 5.00, positive when the holding is below target.
            vSQL = "Update tblTAA set Rebalancing= round(TargetedP-CurrentP,2) where TargetedP<>0"
            Sw.ExecSql(vSQL)
            ' Targets in tblTargets with no matching tblTAA row are added with Current and
            ' CurrentP 0 and XOrder 1, so a target with no holdings still appears. Columns 1 to 3
            ' hold type, sector and size IDs, which are resolved to names, and column 4 holds the
            ' target percentage.
            vSQL = "Select * from tblTargets"
            vDT = Sw.ExecSqlDT(vSQL)
            If vDT.Rows.Count > 0 Then
                For i = 0 To vDT.Rows.Count - 1
                    Dim vType As String = Sw.Dlookup("TypeName", "tblSecurityTypes", "ID=" & vDT.Rows(i).Item(1)).Replace("'", "''")
                    Dim vSector As String = Sw.Dlookup("SectorCode", "tblSector", "SectorID=" & vDT.Rows(i).Item(2)).Replace("'", "''")
                    Dim vSize As String = Sw.Dlookup("Size", "tblSize", "SizeID=" & vDT.Rows(i).Item(3)).Replace("'", "''")
                    ' String.Replace keeps an empty lookup (no sector or size) as "", where
                    ' Strings.Replace gives Nothing. The most specific level wins, and a target row
                    ' whose type name cannot be found adds nothing.
                    If Not vType.Equals("") And Not vSector.Equals("") And Not vSize.Equals("") Then
                        ' The Dcount check keeps existing rows from being duplicated; those rows
                        ' already got their TargetedP in the earlier loop.
                        If Sw.Dcount("*", "tblTAA", "Type='" & vType & "' and Sector='" & vSector & "' and Size='" & vSize & "'") = 0 Then
                            vSQL = "Insert into tblTAA (Type,Sector,Size,TargetedP,CurrentP,XOrder,Current) values ('" & vType & "','" & vSector & "','" & vSize & "'," & vDT.Rows(i).Item(4).ToString.Replace(",", ".") & ",0,1,0)"
                            Sw.ExecSql(vSQL)
                        End If
                    ElseIf Not vType.Equals("") And Not vSector.Equals("") Then
                        ' Only the level the target names is checked, with its unset keys required
                        ' to be null.
                        If Sw.Dcount("*", "tblTAA", "Type='" & vType & "' and Sector='" & vSector & "' and Size is null") = 0 Then
                            vSQL = "Insert into tblTAA (Type,Sector,TargetedP,CurrentP,XOrder,Current) values ('" & vType & "','" & vSector & "'," & vDT.Rows(i).Item(4).ToString.Replace(",", ".") & ",0,1,0)"
                            Sw.ExecSql(vSQL)
                        End If
                    Else
                        If Not vType.Equals("") Then
                            If Sw.Dcount("*", "tblTAA", "Type='" & vType & "' and Sector is null and Size is null") = 0 Then
                                vSQL = "Insert into tblTAA (Type,TargetedP,CurrentP,XOrder,Current) values ('" & vType & "'," & vDT.Rows(i).Item(4).ToString.Replace(",", ".") & ",0,1,0)"
                                Sw.ExecSql(vSQL)
                            End If
                        End If
                    End If
                Next
            End If
            ' The null and rebalancing steps are repeated because the rows just inserted need them
            ' too. A new row with target 10 gets Rebalancing 10.00, since its CurrentP is 0.
            vSQL = "Update tblTAA set TargetedP=0,Rebalancing=0 where TargetedP is null"
            Sw.ExecSql(vSQL)
            vSQL = "Update tblTAA set CurrentP=0 where CurrentP is null"
            Sw.ExecSql(vSQL)
            vSQL = "Update tblTAA set Rebalancing= round(TargetedP-CurrentP,2) where TargetedP<>0"
            Sw.ExecSql(vSQL)
            ' Rows whose TargetedP is 0 were skipped by the rebalancing update, so any that are
            ' still null are set to 0 here.
            vSQL = "Update tblTAA set Rebalancing=0 where Rebalancing is null"
            Sw.ExecSql(vSQL)
            ' vTV still holds the tblTAA Current total taken before the target-only rows were
            ' added; those rows carry Current 0, so the total is unchanged. With a 1000 total and
            ' TargetedP 30, Targeted is 300.00.
            vSQL = "Update tblTAA set Targeted=round(" & vTV.ToString.Replace(",", ".") & "*TargetedP/100,2)"
            Sw.ExecSql(vSQL)
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the portfolio checklist with an "All" item of value 0, then each portfolio in name
    ''' order, all checked. Items are appended without clearing, and any error is dropped silently,
    ''' leaving the list partly filled.
    ''' </summary>
    Private Sub lstPF_Fill()
        Try
            Dim vDT As DataTable
            Me.lstPF.Items.Add(0, "All", CheckState.Checked, True)
            vDT = Sw.ExecSqlDT("SELECT PFID,Portfolio FROM [tblPortFolio] order by Portfolio")
            If vDT.Rows.Count = 0 Then Exit Sub
            For i = 0 To vDT.Rows.Count - 1
                Me.lstPF.Items.Add(vDT.Rows(i).Item(0), vDT.Rows(i).Item(1), CheckState.Checked, True)
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Appends each currency from vCurrency to the pCur dropdown in alphabetical order; errors are
    ''' ignored.
    ''' </summary>
    Private Sub pCur_Fill()
        Try
            Dim vDT As DataTable
            Dim i As Integer
            vDT = Sw.ExecSqlDT("Select Currency from vCurrency order by Currency")
            If vDT.Rows.Count > 0 Then
                For i = 0 To vDT.Rows.Count - 1
                    pCur.Properties.Items.Add(vDT.Rows(i).Item(0))
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub gvPX_CustomDrawFooterCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles gvPX.CustomDrawFooterCell
        Try
            ' The gain-percent footer is recomputed from the column totals instead of from row
            ' percentages: total Gain 50 over total BaseCost 1000 shows 5.00. If the division
            ' throws, the catch leaves the default footer text.
            If e.Column Is colGainP Then
                e.Info.DisplayText = (Sw.cDecX(colGain.SummaryItem.SummaryValue) / Sw.cDecX(colBaseCost.SummaryItem.SummaryValue) * 100).ToString("n2")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub gvPX_CustomDrawRowFooter(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles gvPX.CustomDrawRowFooter
        Try
            Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Only top-level group footers are painted. The group's colDescription summary value
            ' is used as a type name to fetch an HTML colour such as "#FFCC00" from
            ' tblSecurityTypes, queried on every paint. The gradient has equal end colours, so the
            ' fill is solid. Handled is set only when a colour is found; otherwise the grid draws
            ' its own footer.
            If gv.GetRowLevel(e.RowHandle) = 0 Then
                If Not gv.GetRowSummaryItem(e.RowHandle, colDescription).Value.ToString.Equals("") Then
                    Dim vC As String = Sw.Dlookup("Color", "tblSecurityTypes", "TypeName='" & gv.GetRowSummaryItem(e.RowHandle, colDescription).Value.ToString.Replace("'", "''") & "'")
                    If Not vC.Equals("") Then
                        Dim c As Color = ColorTranslator.FromHtml(vC)
                        Dim br As Brush = New Drawing2D.LinearGradientBrush(e.Bounds, c, c, 90.0F)
                        e.Graphics.FillRectangle(br, e.Bounds)
                        br.Dispose()
                        ControlPaint.DrawBorder3D(e.Graphics, e.Bounds, Border3DStyle.RaisedInner)
                        e.Handled = True
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub gvTAA_CustomDrawRowFooter(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles gvTAA.CustomDrawRowFooter
        Try
            Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' Same painting as the position grid's footer, but keyed on the colType summary of the
            ' allocation grid.
            If gv.GetRowLevel(e.RowHandle) = 0 Then
                If Not gv.GetRowSummaryItem(e.RowHandle, colType).Value.ToString.Equals("") Then
                    Dim vC As String = Sw.Dlookup("Color", "tblSecurityTypes", "TypeName='" & gv.GetRowSummaryItem(e.RowHandle, colType).Value.ToString.Replace("'", "''") & "'")
                    If Not vC.Equals("") Then
                        Dim c As Color = ColorTranslator.FromHtml(vC)
                        Dim br As Brush = New Drawing2D.LinearGradientBrush(e.Bounds, c, c, 90.0F)
                        e.Graphics.FillRectangle(br, e.Bounds)
                        br.Dispose()
                        ControlPaint.DrawBorder3D(e.Graphics, e.Bounds, Border3DStyle.RaisedInner)
                        e.Handled = True
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub gvPX_CustomColumnDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles gvPX.CustomColumnDisplayText
        Try
            ' Cash rows hide the quantity, interest, price, gain and cost cells, and show an
            ' exchange rate of 1 when their currency is "All". A row with no Type is left alone.
            ' Other exceptions, such as a missing currency value, are swallowed and the default
            ' text is kept.
            If gvPX.GetRowCellValue(e.RowHandle, colType) Is Nothing Then Exit Sub
            If gvPX.GetRowCellValue(e.RowHandle, colType).Equals("CASH") Then
                If e.Column Is colQuantity Or e.Column Is colAccInt Or e.Column Is colPrice Or e.Column Is colGain Or e.Column Is colCost Or e.Column Is colGainP Then
                    e.DisplayText = ""
                ElseIf e.Column Is colXRate Then
                    If gvPX.GetRowCellValue(e.RowHandle, colCurrency).Equals("All") Then
                        e.DisplayText = 1
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub gvPXS_CustomColumnDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles gvPXS.CustomColumnDisplayText
        Try
            Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            If gv.GetRowCellValue(e.RowHandle, colType2) Is Nothing Then Exit Sub
            Dim vType As String = gv.GetRowCellValue(e.RowHandle, colType2)
            ' The cash check uses the type of the row being drawn.
            If vType.Equals("CASH") Then
                ' The column is matched by a substring test on the comma list, so a FieldName of
                ' Cost or Gain matches. Any field name that is a piece of the list matches too,
                ' including an empty one.
                If "Quantity,Price,Gain,GainP,Cost,AccInt".IndexOf(e.Column.FieldName) > -1 Then
                    e.DisplayText = ""
                ElseIf e.Column Is colXRate1 Then
                    If gvPXS.GetRowCellValue(e.RowHandle, colCurrency1).Equals("All") Then
                        e.DisplayText = 1
                    End If
                End If

            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnSH_PF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSH_PF.Click
        Try
            ' The button caption doubles as the panel state. Hiding pushes the splitter to the
            ' full width, and showing leaves 200 pixels beyond the splitter.
            If btnSH_PF.Text.Equals("Hide PFs") Then
                btnSH_PF.Text = "Show PFs"
                SplitContainerControl1.SplitterPosition = SplitContainerControl1.Width
            Else
                btnSH_PF.Text = "Hide PFs"
                SplitContainerControl1.SplitterPosition = Me.Width - 200
            End If
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub
    Private Sub fPosition_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Keeps that 200-pixel gap as the form resizes, but only while the panel is shown.
        If btnSH_PF.Text.Equals("Hide PFs") Then
            SplitContainerControl1.SplitterPosition = Me.Width - 200
        End If
    End Sub
    Private Sub pSource_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pSource.SelectedIndexChanged
        ' MetaStock shows a date picker set to today and the MetastockUpdate control, hides the
        ' start and stop controls, turns off both timers, and sets fMain's status items so that
        ' only Stop is visible. Any other source hides the date controls and reloads through
        ' btnShowMe_Click. An empty selection does nothing.
        If pSource.Text.Equals("") Then Exit Sub
        If pSource.Text.Equals("MetaStock") Then
            pDate.EditValue = Today.Date
            pDate.Visible = True
            LabelControl1.Visible = True
            MetastockUpdate.Visible = True
            pStart.Visible = False
            pStop.Visible = False
            Timer1.Enabled = False
            Timer2.Enabled = False
            My.Forms.fMain.bsiTime.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            My.Forms.fMain.bsiStop.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            My.Forms.fMain.bsiStart.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        Else
            pDate.Text = ""
            pDate.Visible = False
            LabelControl1.Visible = False
            MetastockUpdate.Visible = False
            btnShowMe_Click(sender, e)
        End If
    End Sub
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Try
            ' ImageIndex 22 marks the expanded state. A click then collapses both grids and
            ' switches to 23; otherwise both grids are expanded and the index goes back to 22.
            If SimpleButton1.ImageIndex = 22 Then
                gvPX.CollapseAllGroups()
                gvTAA.CollapseAllGroups()
                SimpleButton1.ImageIndex = 23
            Else
                gvPX.ExpandAllGroups()
                gvTAA.ExpandAllGroups()
                SimpleButton1.ImageIndex = 22
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub pTransaction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pTransaction.SelectedIndexChanged, pCur.SelectedIndexChanged
        ' Shared by pTransaction and pCur; selection changes made while vFormLoad is False do not
        ' reload the grids.
        If vFormLoad Then
            btnShowMe_Click(sender, e)
        End If
    End Sub

End Class
