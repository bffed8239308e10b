' Handles the transaction grid's editor events and a manual balance recalculation. Grid handlers
' blank zero amounts, store emptied cells as DBNull, show an exchange-rate hint in the main form,
' and refill the security lookup from the focused row's action ID. Checking ckhOnOff sets
' CalculateON to False and shows btnWarn. Clicking btnWarn recalculates balances, reloads the
' table, restores the grid position and unchecks the box, which puts CalculateON back to True.
' PF_Update writes a portfolio's balance and date range.
Partial Public Class fTransaction
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Writes sAmount as the portfolio's balance and sets PFFirstDate and PFLastDate to the
    ''' earliest and latest TDate of its transactions; when the count is zero both stay the bare SQL
    ''' word null.
    ''' </summary>
    Private Sub PF_Update(ByVal pPFID As Long, ByVal sAmount As String)
        Try
            Dim vSQL As String
            Dim PFLastDate As String = "null"
            Dim PFFirstDate As String = "null"

            If Sw.Dcount("*", "tblTransaction", "lnkPFID=" & pPFID) > 0 Then
                PFLastDate = "'" & Sw.SqlTar(Sw.ExecSqlScalar("Select max(TDate) from tblTransaction where lnkPFID=" & pPFID)) & "'"
                PFFirstDate = "'" & Sw.SqlTar(Sw.ExecSqlScalar("Select min(TDate) from tblTransaction where lnkPFID=" & pPFID)) & "'"
            End If

            ' Commas in the amount become periods, so "1250,75" is written as PFBalance=1250.75;
            ' the date variables already carry their own quotes or null.
            vSQL = "Update tblPortFolio set PFBalance=" & sAmount.ToString.Replace(",", ".") & ",PFLastDate=" & PFLastDate & ",PFFirstDate=" & PFFirstDate & " where PFID=" & pPFID
            Sw.ExecSql(vSQL)

            ' The portfolio form's grid is refreshed only when that form is loaded, so an open
            ' list shows the new balance.
            If Sw.isLoaded("fPortFolio") Then fPortFolio.GrdRefresh()


        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub


    Private Sub gv_FocusedColumnChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles gv.FocusedColumnChanged
        Try
            ' The hint shows only while the X-rate column has focus, and gives the expected
            ' direction: portfolio currency over base currency.
            If e.FocusedColumn Is colXRate Then
                fMain.bsiTransXR.Caption = "Please enter X-Rate as " + tPFCur.Text + " / " + tBaseCur.Text + " !"
                fMain.bsiTransXR.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Else
                fMain.bsiTransXR.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMerge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMerge.Click

        Try
            Dim CF As New fMerge
            CF.ShowDialog()
            CF.Dispose()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub gv_ValidatingEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles gv.ValidatingEditor
        Try

            ' An emptied editor value is replaced by DBNull, so a cleared cell is saved as a
            ' database null instead of an empty string.
            If e.Value.ToString.Equals("") Then
                e.Value = DBNull.Value
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub gv_CustomColumnDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles gv.CustomColumnDisplayText
        Try
            ' In these five amount columns a zero value displays as a blank cell; the stored value
            ' is unchanged.
            If e.Column Is colQuantity Or e.Column Is colFee Or e.Column Is colPrice Or e.Column Is colAccruedInt Or e.Column Is colOtherFee Then
                If Sw.cDecX(e.Value) = 0 Then e.DisplayText = ""
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub gv_ShownEditor(ByVal sender As Object, ByVal e As System.EventArgs) Handles gv.ShownEditor
        Try
            Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = sender
            ' The security lookup's list is rebuilt each time its editor opens, so it always
            ' matches the focused row's action.
            If gv.FocusedColumn Is collnkSID AndAlso TypeOf gv.ActiveEditor Is SwLookUpEditControl Then
                Dim pGrid As SwLookUpEditControl = CType(gv.ActiveEditor, SwLookUpEditControl)
                Dim vSQL As String = ""
                ' Action 43 offers only SID -1, action 47 only SIDs above zero, actions 26 to 28
                ' only SID 0, and any other action every security except SID -1.
                Select Case Sw.cIntX(Me.gv.GetFocusedRowCellValue(Me.collnkActionID))
                    Case 43
                        vSQL = "Select SID,Symbol,Description,TypeName,PriceFactor,lnkCurrencyID,XR from vSecurityCmb where SID=-1 order by Symbol"
                    Case 47
                        vSQL = "Select SID,Symbol,Description,TypeName,PriceFactor,lnkCurrencyID,XR from vSecurityCmb where SID>0 order by Symbol"
                    Case 26, 27, 28
                        vSQL = "Select SID,Symbol,Description,TypeName,PriceFactor,lnkCurrencyID,XR from vSecurityCmb where SID=0 order by Symbol"
                    Case Else
                        vSQL = "Select SID,Symbol,Description,TypeName,PriceFactor,lnkCurrencyID,XR from vSecurityCmb where SID<>-1 order by Symbol"

                        'TÜM SECURITIES

                End Select

                Dim DTX As DataTable = Sw.ExecSqlDT(vSQL)

                pGrid.Properties.DataSource = DTX


            End If
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub

    Private Sub ckhOnOff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckhOnOff.CheckedChanged
        ' Does nothing until vLoad is True.
        If vLoad = False Then Exit Sub
        CalculateON = Not ckhOnOff.Checked
        btnWarn.Visible = ckhOnOff.Checked
    End Sub

    Private Sub btnWarn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWarn.Click
        Dim WaitDialogform As New DevExpress.Utils.WaitDialogForm("Calculating...", "Please wait..")
        Me.Cursor = Cursors.WaitCursor
        Try

            ' Recalculation is refused while a cell is being edited; the Finally block still
            ' resets the cursor and closes the wait dialog.
            If gv.IsEditing Then
                WaitDialogform.Close()
                Me.Cursor = Cursors.Default
                Sw.SwMsgE("Record editing!")
                Exit Sub
            Else
                Me.Cursor = Cursors.WaitCursor
                ' Scroll position and focused row are saved so they can be restored after the
                ' table is refilled below.
                Dim vIndex As Integer = gv.TopRowIndex
                Dim vRow As Integer = gv.FocusedRowHandle

                Dim vBackToNewItemRow As Boolean = False

                ' From the new-item row, focus goes back to the new-item row instead of to a data
                ' row.
                If gv.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle Then 'startA geldimsd
                    vBackToNewItemRow = True
                End If

                Dim DT As DataTable
                Dim SQL As String

                ' A zero lnkPFID value means every portfolio, so each PFID in tblPortfolio is
                ' recalculated in turn.
                If Sw.cIntX(Me.lnkPFID.EditValue) = 0 Then
                    'Tüm Portföyler Combosundan "ALL" seçeneği seçilmiş ise yapılacak.
                    SQL = "Select PFID from tblPortfolio"

                    DT = Sw.ExecSqlDT(SQL)
                    If Not DT Is Nothing Then
                        If DT.Rows.Count > 0 Then
                            For i As Integer = 0 To DT.Rows.Count - 1
                                CalculateBalances(CLng(DT(i)(0)), 0L, True)
                            Next
                        End If
                    End If

                Else
                    'Yalnızca seçili Portföyü recalculate eder.
                    CalculateBalances(Sw.cIntX(Me.lnkPFID.EditValue), 0L, True)

                End If

                ' The reload tests the displayed text "ALL" rather than the value; FillByPFID runs
                ' only for one chosen portfolio.
                If Not lnkPFID.Text.Equals("ALL") Then
                    Me.TblTransactionTableAdapter.FillByPFID(Me.DsTransaction.tblTransaction, CLng(Me.lnkPFID.EditValue))
                Else
                    Me.TblTransactionTableAdapter.Fill(Me.DsTransaction.tblTransaction)
                End If

                ' Focus goes back to the new-item row if the user started there; otherwise the
                ' saved top row and focused handle are restored.
                If vBackToNewItemRow Then
                    gv.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle 'startA ya gitsin
                Else
                    gv.TopRowIndex = vIndex
                    gv.FocusedRowHandle = vRow
                End If


                ' Unchecking fires ckhOnOff_CheckedChanged, which, while vLoad is True, sets
                ' CalculateON back to True.
                ckhOnOff.Checked = False
                btnWarn.Visible = False
            End If
        Catch ex As Exception
            WaitDialogform.Close()
            Me.Cursor = Cursors.Default
            Sw.SwHata(ex)
        Finally
            Me.Cursor = Cursors.Default
            WaitDialogform.Close()
        End Try
    End Sub
End Class
