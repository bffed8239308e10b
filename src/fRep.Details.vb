' Builds and shows portfolio reports: xTax, xComm and xOF copy matching rows from tblTransaction
' into the tblR_Tax, tblR_Comm and tblR_OF staging tables, filtered by StartDate, EndDate and the
' portfolio ids returned by SelPFs(), and ResetDB empties all thirteen staging tables. The fill
' methods only insert and never clear, so ResetDB has to run before them or rows from an earlier
' run stay in the tables. lstPF_Fill puts an "All" entry at index 0, and lstPF_ItemCheck relies on
' that position. The remaining handlers open the tab page for each report button, preview the
' selected tab for printing, and colour grid footers and negative amounts.
Imports System.Globalization
Imports DevExpress.XtraPrinting

Partial Public Class fRep
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills tblR_Tax with an optional manual estimate row plus the tax transactions of the period,
    ''' then fixes the signs of TaxAmt and drops empty rows. Everything after the estimate row goes
    ''' to Sw.ExecSql as one semicolon-separated batch, so the order of the statements inside it
    ''' matters.
    ''' </summary>
    Private Sub xTax()
        Try
            Dim ActionIds As String = "40,42,45,46"
            Dim sql As String = ""

            ' The estimate row is written only for a nonzero value. It has only PF, XRate=1 and
            ' TaxAmt set. InvariantCulture keeps the decimal point, so 1234.5 is written as 1234.5
            ' and not as "1234,5", which would add an extra value to the VALUES list.
            If Sw.cDecX(tPET.EditValue) <> 0 Then
                sql =
                    "Insert into tblR_Tax (TDate,PF,Action,Symbol,Qty,Price,Comm,AccInt,OFee,Tax,XRate,Amt,BaseAmt,TaxAmt,ActionID,Cur)" & _
                    "values (null,'Period Est.Tax',null,null,null,null,null,null,null,null,1,null,null," & Sw.cDecX(tPET.EditValue).ToString(CultureInfo.InvariantCulture) & ",null,null)"
                Sw.ExecSql(sql)
            End If

            ' TaxAmt starts as AmountBase, and the two updates then set its sign. Rows whose
            ' ActionID is not 45 become positive, and ActionID 45 rows are negated: -100 becomes
            ' 100 and 100 becomes -100. The estimate row has a null ActionID, so neither condition
            ' is true for it and it keeps the sign that was typed in.
            sql = "Insert into tblR_Tax (TDate,PF,Action,Symbol,Qty,Price,Comm,AccInt,OFee,Tax,XRate,Amt,BaseAmt,TaxAmt,ActionID,Cur)" & _
                  "Select TDate,Portfolio,ActionName,Symbol,Quantity,t.Price,Fee,AccruedInt,OtherFee,TaxWithHeld,XRate,Amount,AmountBase,AmountBase,t.lnkActionID,c.Currency " & _
                  "from tblTransaction t left join tblPortfolio p on t.lnkPFID = p.PFID  left join tblAction a on t.lnkActionID = a.ActionID  left join tblSecurity s on t.lnkSID = s.SID  left join vCurrency c on t.lnkCurID = c.CurID " & _
                  " where TDate between '" & StartDate & "' and '" & EndDate & "' and lnkActionID in (" & ActionIds & ") and t.lnkPFID in (" & SelPFs() & ")" & ";" & _
                  "Update tblR_Tax set TaxAmt=abs(TaxAmt) where ActionID<>45;" & _
                  "Update tblR_Tax set TaxAmt=-TaxAmt where ActionID=45"

            ' Runs last in the batch, so rows whose AmountBase was zero or null are removed after
            ' the sign updates.
            sql &= ";Delete from tblR_Tax where TaxAmt=0 or TaxAmt is null"

            Sw.ExecSql(sql)

        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills tblR_Comm with commission rows. Besides the listed action ids, actions 3 and 4 are
    ''' taken only when lnkSID&lt;&gt;0, that is, only when they are tied to a security.
    ''' </summary>
    Private Sub xComm()
        Try
            Dim ActionIds As String = "7,8,1,2,9,10,20,21,22,23"
            Dim sql As String = ""
            ' CommAmt is Fee*XRate converted to base currency: a fee of 10 at XRate 1.5 gives 15.
            ' If Fee or XRate is null, the product is null.
            sql = "Insert into tblR_Comm (TDate,PF,Action,Symbol,Qty,Price,Comm,AccInt,OFee,Tax,XRate,Amt,BaseAmt,CommAmt,ActionID,Cur)" & _
                  "Select TDate,Portfolio,ActionName,Symbol,Quantity,t.Price,Fee,AccruedInt,OtherFee,TaxWithHeld,XRate,Amount,AmountBase,Fee*XRate,t.lnkActionID,c.Currency " & _
                  "from tblTransaction t left join tblPortfolio p on t.lnkPFID = p.PFID  left join tblAction a on t.lnkActionID = a.ActionID  left join tblSecurity s on t.lnkSID = s.SID  left join vCurrency c on t.lnkCurID = c.CurID " & _
                  " where TDate between '" & StartDate & "' and '" & EndDate & "'  and (lnkActionID in (" & ActionIds & ") or (lnkActionID in (3,4) and lnkSID<>0)) and t.lnkPFID in (" & SelPFs() & ")"

            ' Removes rows with no commission, including the ones where the null product above
            ' left CommAmt empty.
            sql &= ";Delete from tblR_Comm where CommAmt=0 or CommAmt is null"
            Sw.ExecSql(sql)

        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as xComm, but for tblR_OF. The amount is OtherFee*XRate, and the action id list
    ''' is different.
    ''' </summary>
    Private Sub xOF()
        Try
            Dim ActionIds As String = "1,2,7,8,9,10,13,18,20,21,22,23" 'Eliminated 11,17 FT
            Dim sql As String = ""
            sql = "Insert into tblR_OF (TDate,PF,Action,Symbol,Qty,Price,Comm,AccInt,OFee,Tax,XRate,Amt,BaseAmt,OFAmt,ActionID,Cur)" & _
                  "Select TDate,Portfolio,ActionName,Symbol,Quantity,t.Price,Fee,AccruedInt,OtherFee,TaxWithHeld,XRate,Amount,AmountBase,OtherFee*XRate,t.lnkActionID,c.Currency " & _
                  "from tblTransaction t left join tblPortfolio p on t.lnkPFID = p.PFID  left join tblAction a on t.lnkActionID = a.ActionID  left join tblSecurity s on t.lnkSID = s.SID  left join vCurrency c on t.lnkCurID = c.CurID " & _
                  " where TDate between '" & StartDate & "' and '" & EndDate & "'  and (lnkActionID in (" & ActionIds & ") or (lnkActionID in (3,4) and lnkSID<>0)) and t.lnkPFID in (" & SelPFs() & ")"

            ' Keeps only the rows that carry a nonzero other fee in base currency.
            sql &= ";Delete from tblR_OF where OFAmt=0 or OFAmt is null"
            Sw.ExecSql(sql)
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Empties every staging table in one batch, so each report starts from no rows. An exception
    ''' is passed to Sw.SwHata, and the tables after the failing statement may then keep old rows.
    ''' </summary>
    Private Sub ResetDB()
        Try
            Dim sql As String = "Delete from tblR_Transfer;" & _
                                "Delete from tblR_Div;" & _
                                "Delete from tblR_Int;" & _
                                "Delete from tblR_OI;" & _
                                "Delete from tblR_Exp;" & _
                                "Delete from tblR_Fee;" & _
                                "Delete from tblR_FT;" & _
                                "Delete from tblR_Tax;" & _
                                "Delete from tblR_Comm;" & _
                                "Delete from tblR_OF;" & _
                                "Delete from tblR_CG;" & _
                                "Delete from tblR_CBA;" & _
                                "Delete from tblR_AccInt;"
            Sw.ExecSql(sql)
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the "All" entry first, so it sits at index 0 with value 0. The portfolios follow,
    ''' sorted by name, each carrying its PFID as value and all checked. Any exception is caught and
    ''' leaves the list partly filled.
    ''' </summary>
    Private Sub lstPF_Fill()
        Try
            lstPF.Items.Add(0, "All", CheckState.Checked, True)
            Dim dt As DataTable = Sw.ExecSqlDT("SELECT PFID,Portfolio FROM [tblPortFolio] order by Portfolio")
            ' With no portfolios, only the "All" entry remains.
            If dt.Rows.Count = 0 Then Exit Sub
            For i As Integer = 0 To dt.Rows.Count - 1
                lstPF.Items.Add(dt.Rows(i).Item(0), CStr(dt.Rows(i).Item(1)), CheckState.Checked, True)
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Only a change to index 0 is handled. Checking "All" checks every item and unchecking it
    ''' clears every item. Changing a single portfolio does not update "All", and an indeterminate
    ''' state leaves the list as it is.
    ''' </summary>
    Private Sub lstPF_ItemCheck(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ItemCheckEventArgs) Handles lstPF.ItemCheck
        Try
            Cursor = Cursors.WaitCursor
            If e.Index = 0 Then
                If lstPF.Items(0).CheckState = CheckState.Checked Then
                    lstPF.CheckAll()
                ElseIf lstPF.Items(0).CheckState = CheckState.Unchecked Then
                    lstPF.UnCheckAll()
                End If
            End If
        Catch ex As Exception
            ' Restores the cursor before handing over the exception. Finally restores it again on
            ' every path.
            Cursor = Cursors.Default
            Sw.SwHata(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Each report button, whether clicked or double-clicked, makes its tab visible first and then
    ''' selects it, because a hidden page could not be shown by selecting it alone.
    ''' </summary>
    Private Sub tTF_ButtonClick() Handles tTF.DoubleClick, tTF.ButtonClick
        tp2.PageVisible = True
        xtc.SelectedTabPage = tp2
    End Sub

    Private Sub tDividend_ButtonClick() Handles tDividend.DoubleClick, tDividend.ButtonClick
        tp3.PageVisible = True
        xtc.SelectedTabPage = tp3
    End Sub

    Private Sub tInterest_ButtonClick() Handles tInterest.DoubleClick, tInterest.ButtonClick
        tp4.PageVisible = True
        xtc.SelectedTabPage = tp4
    End Sub

    Private Sub tOtherIncome_ButtonClick() Handles tOtherIncome.DoubleClick, tOtherIncome.ButtonClick
        tp7.PageVisible = True
        xtc.SelectedTabPage = tp7
    End Sub

    Private Sub tExpense_ButtonClick() Handles tExpense.DoubleClick, tExpense.ButtonClick
        tp8.PageVisible = True
        xtc.SelectedTabPage = tp8
    End Sub

    Private Sub tFee_ButtonClick() Handles tFee.DoubleClick, tFee.ButtonClick
        tp9.PageVisible = True
        xtc.SelectedTabPage = tp9
    End Sub

    Private Sub tTaxes_ButtonClick() Handles tTaxes.DoubleClick, tTaxes.ButtonClick
        tp11.PageVisible = True
        xtc.SelectedTabPage = tp11
    End Sub

    Private Sub tTradComm_ButtonClick() Handles tTradComm.DoubleClick, tTradComm.ButtonClick
        tp12.PageVisible = True
        xtc.SelectedTabPage = tp12
    End Sub

    Private Sub tTradOF_ButtonClick() Handles tTradOF.DoubleClick, tTradOF.ButtonClick
        tp13.PageVisible = True
        xtc.SelectedTabPage = tp13
    End Sub

    ''' <summary>
    ''' Both tUCG and tCapGain open tp6, which holds both capital gains grids.
    ''' </summary>
    Private Sub tUCG_ButtonClick() Handles tUCG.DoubleClick, tUCG.ButtonClick
        tp6.PageVisible = True
        xtc.SelectedTabPage = tp6
    End Sub

    Private Sub tCapGain_ButtonClick() Handles tCapGain.DoubleClick, tCapGain.ButtonClick
        tp6.PageVisible = True
        xtc.SelectedTabPage = tp6
    End Sub

    Private Sub tAccInt_ButtonClick() Handles tAccInt.DoubleClick, tAccInt.ButtonClick
        tp5.PageVisible = True
        xtc.SelectedTabPage = tp5
    End Sub

    ''' <summary>
    ''' Gives grdCGR half the tab control height. CInt rounds halves to even, so 601 gives 300 and
    ''' 603 gives 302.
    ''' </summary>
    Private Sub fRep_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        grdCGR.Height = CInt(xtc.Height / 2)
    End Sub

    ''' <summary>
    ''' Previews the printout that matches the selected tab. tp1 builds a new rFR report on each
    ''' click, tp6 uses CompositeLink1, and every other listed tab uses its own
    ''' PrintableComponentLink. A tab that is not listed does nothing, and exceptions are swallowed.
    ''' </summary>
    Public Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            If xtc.SelectedTabPage Is tp1 Then

                Dim rep As New rFR
                rep.CreateDocument()
                rep.ShowPreview()

            ElseIf xtc.SelectedTabPage Is tp2 Then

                PrintableComponentLink1.CreateDocument()
                PrintableComponentLink1.ShowPreview()

            ElseIf xtc.SelectedTabPage Is tp3 Then

                PrintableComponentLink2.CreateDocument()
                PrintableComponentLink2.ShowPreview()

            ElseIf xtc.SelectedTabPage Is tp4 Then

                PrintableComponentLink3.CreateDocument()
                PrintableComponentLink3.ShowPreview()

            ElseIf xtc.SelectedTabPage Is tp5 Then

                PrintableComponentLink4.CreateDocument()
                PrintableComponentLink4.ShowPreview()

            ElseIf xtc.SelectedTabPage Is tp6 Then

                CompositeLink1.CreateDocument()
                CompositeLink1.ShowPreview()

            ElseIf xtc.SelectedTabPage Is tp7 Then

                PrintableComponentLink6.CreateDocument()
                PrintableComponentLink6.ShowPreview()

            ElseIf xtc.SelectedTabPage Is tp8 Then

                PrintableComponentLink7.CreateDocument()
                PrintableComponentLink7.ShowPreview()

            ElseIf xtc.SelectedTabPage Is tp9 Then

                PrintableComponentLink8.CreateDocument()
                PrintableComponentLink8.ShowPreview()

            ElseIf xtc.SelectedTabPage Is tp11 Then

                PrintableComponentLink10.CreateDocument()
                PrintableComponentLink10.ShowPreview()

            ElseIf xtc.SelectedTabPage Is tp12 Then

                PrintableComponentLink11.CreateDocument()
                PrintableComponentLink11.ShowPreview()

            ElseIf xtc.SelectedTabPage Is tp13 Then

                PrintableComponentLink12.CreateDocument()
                PrintableComponentLink12.ShowPreview()

            ElseIf xtc.SelectedTabPage Is tp14 Then

                PrintableComponentLink14.CreateDocument()
                PrintableComponentLink14.ShowPreview()

            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shared by five views: every footer cell of these views gets a yellow background.
    ''' </summary>
    Private Sub gvTF_CustomDrawFooterCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles GridView6.CustomDrawFooterCell, GridView7.CustomDrawFooterCell, GridView8.CustomDrawFooterCell, gvAI.CustomDrawFooterCell, GridView9.CustomDrawFooterCell
        Try
            e.Appearance.BackColor = Color.Yellow
            e.Appearance.DrawBackground(e.Graphics, e.Cache, e.Bounds)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Only the gain or loss footer cell is highlighted, and the other footer cells keep their
    ''' default look.
    ''' </summary>
    Private Sub gvCGR_CustomDrawFooterCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles gvCGR.CustomDrawFooterCell
        Try
            If e.Column Is colGainLoss Then
                e.Appearance.BackColor = Color.Yellow
                e.Appearance.DrawBackground(e.Graphics, e.Cache, e.Bounds)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same highlight as gvCGR, but on the GridColumn146 footer of gvCGU.
    ''' </summary>
    Private Sub gvCGU_CustomDrawFooterCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles gvCGU.CustomDrawFooterCell
        Try
            If e.Column Is GridColumn146 Then
                e.Appearance.BackColor = Color.Yellow
                e.Appearance.DrawBackground(e.Graphics, e.Cache, e.Bounds)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows negative transfer amounts in red. CellValue is an Object compared late-bound, and if
    ''' the comparison throws, the Catch leaves the default colour.
    ''' </summary>
    Private Sub gvTF_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gvTF.RowCellStyle
        Try
            If e.Column Is colTrAmt Then
                If e.CellValue < 0 Then
                    e.Appearance.ForeColor = Color.Red
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Red for negative values in GridColumn15 only. The other columns of gvDiv are left as they
    ''' are.
    ''' </summary>
    Private Sub gvDiv_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gvDiv.RowCellStyle
        Try
            If e.Column Is GridColumn15 Then
                If e.CellValue < 0 Then
                    e.Appearance.ForeColor = Color.Red
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same rule: negative GridColumn30 values turn red, and a failed comparison keeps the default
    ''' colour.
    ''' </summary>
    Private Sub GridView1_RowCellStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView1.RowCellStyle
        Try
            If e.Column Is GridColumn30 Then
                If e.CellValue < 0 Then
                    e.Appearance.ForeColor = Color.Red
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Negative accrued interest in colAccInt1 is drawn in red.
    ''' </summary>
    Private Sub gvAI_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gvAI.RowCellStyle
        Try
            If e.Column Is colAccInt1 Then
                If e.CellValue < 0 Then
                    e.Appearance.ForeColor = Color.Red
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Realized gain or loss below zero turns red, matching the yellow footer highlight on the same
    ''' column.
    ''' </summary>
    Private Sub gvCGR_RowCellStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gvCGR.RowCellStyle
        Try
            If e.Column Is colGainLoss Then
                If e.CellValue < 0 Then
                    e.Appearance.ForeColor = Color.Red
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same rule for GridColumn146 of gvCGU, the column whose footer gvCGU_CustomDrawFooterCell
    ''' highlights.
    ''' </summary>
    Private Sub gvCGU_RowCellStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gvCGU.RowCellStyle
        Try
            If e.Column Is GridColumn146 Then
                If e.CellValue < 0 Then
                    e.Appearance.ForeColor = Color.Red
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Red for negative GridColumn45 values.
    ''' </summary>
    Private Sub GridView2_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView2.RowCellStyle
        Try
            If e.Column Is GridColumn45 Then
                If e.CellValue < 0 Then
                    e.Appearance.ForeColor = Color.Red
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Red for negative GridColumn60 values.
    ''' </summary>
    Private Sub GridView3_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView3.RowCellStyle
        Try
            If e.Column Is GridColumn60 Then
                If e.CellValue < 0 Then
                    e.Appearance.ForeColor = Color.Red
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Red for negative GridColumn75 values.
    ''' </summary>
    Private Sub GridView4_RowCellStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView4.RowCellStyle
        Try
            If e.Column Is GridColumn75 Then
                If e.CellValue < 0 Then
                    e.Appearance.ForeColor = Color.Red
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Red for negative GridColumn90 values.
    ''' </summary>
    Private Sub GridView5_RowCellStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView5.RowCellStyle
        Try
            If e.Column Is GridColumn90 Then
                If e.CellValue < 0 Then
                    e.Appearance.ForeColor = Color.Red
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Red for negative GridColumn105 values. This view's footers are also painted yellow by
    ''' gvTF_CustomDrawFooterCell.
    ''' </summary>
    Private Sub GridView6_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView6.RowCellStyle
        Try
            If e.Column Is GridColumn105 Then
                If e.CellValue < 0 Then
                    e.Appearance.ForeColor = Color.Red
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Red for negative GridColumn120 values. GridView7's footers are painted yellow as well.
    ''' </summary>
    Private Sub GridView7_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView7.RowCellStyle
        Try
            If e.Column Is GridColumn120 Then
                If e.CellValue < 0 Then
                    e.Appearance.ForeColor = Color.Red
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Red for negative GridColumn135 values. GridView8's footers are painted yellow as well.
    ''' </summary>
    Private Sub GridView8_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView8.RowCellStyle
        Try
            If e.Column Is GridColumn135 Then
                If e.CellValue < 0 Then
                    e.Appearance.ForeColor = Color.Red
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens tp14, which btnPrint_Click previews through PrintableComponentLink14.
    ''' </summary>
    Private Sub tCBA_ButtonClick() Handles tCBA.DoubleClick, tCBA.ButtonClick
        tp14.PageVisible = True
        xtc.SelectedTabPage = tp14
    End Sub

    Private Sub tCapGain_ButtonClick(sender As System.Object, e As System.EventArgs) Handles tCapGain.DoubleClick

    End Sub

    Private Sub tCapGain_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles tCapGain.ButtonClick
    End Sub

End Class
