' Code-behind for the transaction grid form, covering its life-cycle events, display formats and
' lookup editors. Load fills the portfolio picker and grid editors, selects a starting portfolio
' and applies a saved default layout. Activated and Deactivate form a pair: one shows the main
' form's import/export menus and attaches the export click handlers, the other hides those menus
' and detaches the handlers. LoadPref and TDate_Format turn sysPref settings into grid display
' formats, and SecurityCmb rebuilds the symbol editor each time a security is added or edited.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Controls

Partial Public Class fTransaction
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Write-only entry point for a portfolio ID that Load uses to preselect the portfolio, so it
    ''' has to be set before the form loads for it to have any effect.
    ''' </summary>
    Public WriteOnly Property pID() As Long
        Set(ByVal value As Long)
            xID = value
        End Set
    End Property

    'QUAMENO EXPORT START
    'QUAMENO EXPORT END
    
    Private Sub fTransaction_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Runs each time the form regains focus, so preference changes made on other forms are
        ' picked up again here.
        Try
            Cursor = Cursors.WaitCursor
            MasterMenuUpdate(True)
            MasterMenu()
            LoadPref()
            'QUAMENO 1.5.2015.601 EXPORT
            ControlVMMa()
            '-----------------------
            'QUAMENO EXPORT START
            fMain.bsiUA.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            fMain.mnuImportT.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            fMain.mnuExport.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            ' Each handler added here is removed in fTransaction_Deactivate; without that pairing
            ' every reactivation would attach another copy, and one export click would run several
            ' times.
            AddHandler fMain.bbiXLS.ItemClick, AddressOf OnXLSClick
            AddHandler fMain.bbixlsx.ItemClick, AddressOf OnXLSXClick
            AddHandler fMain.bbiPdf.ItemClick, AddressOf OnPDFClick
            AddHandler fMain.bbiHtml.ItemClick, AddressOf OnHTMLClick
            AddHandler fMain.bbiCSV.ItemClick, AddressOf OnCSVClick
            'QUAMENO EXPORT END
        Catch ex As Exception
            SwHata(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub


    Private Sub ControlVMMa()
        Try
            ' Once the warning button is showing, the flag has already been consumed, so the
            ' database check is skipped.
            If btnWarn.Visible = True Then Exit Sub 'QUAMENO 1.5.2015.601

            ' The sysGV flag acts as a one-shot signal: it is reset to '0' as soon as it is read
            ' as 1, so the warning is switched on only once per raised flag, and any failure is
            ' silently ignored by the bare Catch.
            If (cIntX(ExecSqlScalar("Select GVValue from sysGV where GVName='VMMa'"))) = 1 Then
                Dim Sql = "Update sysGV set GVValue='0' where GVName='VMMa'"
                ExecSql(Sql)
                ckhOnOff.Visible = False
                btnWarn.Visible = True
            End If
        Catch : End Try
    End Sub
    Public Sub LoadPref()
        Try
            TDate_Format()
            'QUAMENO .2.0.1.503 START
            colAmount.DisplayFormat.FormatString = "n" & ExecSqlScalar("Select DP_Amount from sysPref where PrefID=1").ToString
            colQuantity.DisplayFormat.FormatString = "n" & ExecSqlScalar("Select DP_ShareQty from sysPref where PrefID=1").ToString
            colPrice.DisplayFormat.FormatString = "n" & ExecSqlScalar("Select DP_SharePrice from sysPref where PrefID=1").ToString
            ' These columns copy the formats set just above, so they must stay after the three
            ' queries. Fees and accrued interest follow price precision, share balance follows
            ' quantity, and balance follows amount.
            colFee.DisplayFormat.FormatString = colPrice.DisplayFormat.FormatString
            colAccruedInt.DisplayFormat.FormatString = colPrice.DisplayFormat.FormatString
            colOtherFee.DisplayFormat.FormatString = colPrice.DisplayFormat.FormatString
            colShareBal.DisplayFormat.FormatString = colQuantity.DisplayFormat.FormatString
            colBalance.DisplayFormat.FormatString = colAmount.DisplayFormat.FormatString
            'QUAMENO .2.0.1.503 END

            Dim xDec As String = Dlookup("XR_DisplayDecPresion", "sysPref", "PrefID=1").ToString
            ' An empty exchange-rate precision falls back to four decimals.
            If xDec.Equals("") Then colXRate.DisplayFormat.FormatString = "n4" Else colXRate.DisplayFormat.FormatString = "n" & xDec

        Catch : End Try
    End Sub
    ''' <summary>
    ''' Builds the .NET custom date format for the transaction date column from the sysPref date
    ''' settings.
    ''' </summary>
    Private Sub TDate_Format()
        Try

            ' Defaults used when sysPref has no row or a field is blank.
            Dim Ord As String = "MM DD YY" 'QUAMENO .2.0.1.503
            Dim Format As String = "XX/XX/XX" 'QUAMENO .2.0.1.503
            Dim Sep As String = "." 'QUAMENO .2.0.1.503
            Dim Year As String = "4 Digit" 'QUAMENO .2.0.1.503

            ' Only the first returned row is read; there is no PrefID filter here, unlike
            ' LoadPref.
            Dim Sql As String = "Select F_DateOrder,F_DateFormat,F_DateSeparator,F_YearFormat from sysPref"
            Dim Dt As DataTable = ExecSqlDT(Sql)
            If Dt.Rows.Count > 0 Then
                If Not Dt.Rows(0).Item(0).ToString.Equals("") Then Ord = Dt.Rows(0).Item(0)
                If Not Dt.Rows(0).Item(1).ToString.Equals("") Then Format = Dt.Rows(0).Item(1)
                If Not Dt.Rows(0).Item(2).ToString.Equals("") Then Sep = Dt.Rows(0).Item(2)
                If Not Dt.Rows(0).Item(3).ToString.Equals("") Then Year = Dt.Rows(0).Item(3)
            End If
            ' In a .NET custom format string "/" stands for the culture's date separator, so it is
            ' escaped to force a literal slash.
            If Sep.Equals("/") Then Sep = "\/" 'QUAMENO .2.0.1.503

            'Order YY/MM/DD
            Dim xDateFormat As String = ""
            ' Any year setting other than "4 Digit" produces two-digit years.
            If Year = "4 Digit" Then 'QUAMENO .2.0.1.503
                ' If the order matches none of these cases, xDateFormat stays empty.
                Select Case Ord
                    Case "MM DD YY"
                        xDateFormat = "MM dd yyyy"
                    Case "DD MM YY"
                        xDateFormat = "dd MM yyyy"
                    Case "YY MM DD"
                        xDateFormat = "yyyy MM dd"
                    Case "DD MMM YY"
                        xDateFormat = "dd MMM yyyy"
                End Select

                ' Example: order "DD MM YY", style "XX/XX/XX", separator "-" and four-digit years
                ' give "dd MM yyyy" and then "dd-MM-yyyy". Style "XXXXXX" would give "ddMMyyyy",
                ' and "XX XX XX" keeps the spaces.
                Select Case Format
                    Case "XX/XX/XX"
                        xDateFormat = xDateFormat.Replace(" ", Sep) 'QUAMENO .2.0.1.503
                    Case "XX XX XX"
                        xDateFormat = xDateFormat 'QUAMENO .2.0.1.503
                    Case "XXXXXX"
                        xDateFormat = xDateFormat.Replace(" ", "") 'QUAMENO .2.0.1.503
                End Select
            Else
                Select Case Ord
                    Case "MM DD YY"
                        xDateFormat = "MM dd yy"
                    Case "DD MM YY"
                        xDateFormat = "dd MM yy"
                    Case "YY MM DD"
                        xDateFormat = "yy MM dd"
                    Case "DD MMM YY"
                        xDateFormat = "dd MMM yy"
                End Select

                Select Case Format
                    Case "XX/XX/XX"
                        xDateFormat = xDateFormat.Replace(" ", Sep) 'QUAMENO .2.0.1.503
                    Case "XX XX XX"
                        xDateFormat = xDateFormat 'QUAMENO .2.0.1.503
                    Case "XXXXXX"
                        xDateFormat = xDateFormat.Replace(" ", "") 'QUAMENO .2.0.1.503
                End Select
            End If

            colTDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            colTDate.DisplayFormat.FormatString = xDateFormat

        Catch ex As Exception
            SwHata(ex)
        End Try
    End Sub

    Private Sub fTransaction_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        Try
            ' When focus leaves mid-edit, the editor is closed and the row's pending changes are
            ' cancelled, so an unfinished new row is never kept.
            If (gv.IsEditing) Then
                'Cancel any unsaved row (mostly new row).
                If Not gv.ActiveEditor Is Nothing Then gv.ActiveEditor.Hide()
                gv.CancelUpdateCurrentRow()
            End If
            MasterMenuUpdate(False)
            fMain.bsiTransXR.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            'QUAMENO EXPORT START
            fMain.mnuImportT.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            fMain.bsiUA.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            fMain.mnuExport.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            ' Detaches the handlers attached in fTransaction_Activated, so export clicks stop
            ' reaching this form while another form is active.
            RemoveHandler fMain.bbiXLS.ItemClick, AddressOf OnXLSClick
            RemoveHandler fMain.bbixlsx.ItemClick, AddressOf OnXLSXClick
            RemoveHandler fMain.bbiPdf.ItemClick, AddressOf OnPDFClick
            RemoveHandler fMain.bbiHtml.ItemClick, AddressOf OnHTMLClick
            RemoveHandler fMain.bbiCSV.ItemClick, AddressOf OnCSVClick
            'QUAMENO EXPORT END
        Catch : End Try
    End Sub

    Private Sub fTransaction_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            Cursor = Cursors.WaitCursor
            MasterMenuUpdate(False)
            fMain.mnuImportT.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Catch
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub fTransaction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Cursor = Cursors.WaitCursor
            'QUAMENO 1.4.2.6 START

            tBaseCur.Text = Dlookup("XR_BaseCurSymbol", "sysPref", "PrefID=1")
            PFCombo()
            ' One extra row is allowed for the synthetic ALL entry, capped at 20. For example, 7
            ' portfolios give 8 rows, and 30 portfolios give 20.
            If (Dcount("*", "tblPortFolio", "") + 1) < 20 Then lnkPFID.Properties.DropDownRows = Dcount("*", "tblPortFolio", "") + 1 Else lnkPFID.Properties.DropDownRows = 20
            ' The grid starts filled with portfolio 0; the actual portfolio is chosen further
            ' below.
            TblTransactionTableAdapter.FillByPFID(DsTransaction.tblTransaction, 0)
            SwFormatGrid(grd, gv, imageCollection1, False)
            gv.OptionsView.EnableAppearanceEvenRow = True ' QUAMENO 1.4.2.6 END
            GridClmnData()
            SetFocusToNewItemRow(grd, gv, colTDate)
            'QUAMENO 1.4.2.6 START
            gv.LayoutChanged()
            grd.UseEmbeddedNavigator = False
            vLoad = True
            ' A portfolio passed through pID takes precedence. Otherwise the stored ActivePF is
            ' used, but only if that portfolio still exists in tblPortfolio.
            If xID <> 0 Then
                lnkPFID.EditValue = xID
            Else
                Dim cfg As Long = cIntX(Dlookup("GVValue", "sysGV", "GVName='ActivePF'"))
                If cfg <> 0 Then
                    If Dcount("*", "tblPortfolio", "PFID=" & cfg) > 0 Then lnkPFID.EditValue = cfg
                End If
            End If
            ' The layout string is captured before any saved layout is applied.
            xLayoutString = SwParseLayout(gv) 'QUAMENO EXPORT
            ' Looks up the layout marked Def=1 for this form and grid. cIntX turns a missing row
            ' into 0, which leaves the current layout in place.
            SelLayout = cIntX(ExecSqlScalar("Select GLID from sysGrdLyt where Frm='" & Name & "' and Grd='" & grd.Name & "' and Def=1")).ToString
            If Not SelLayout.Equals("0") Then SwLoadGridLayoutByID(gv, CType(SelLayout, Integer))
            'QUAMENO 1.4.2.6 END
        Catch tw As Exception
            Cursor = Cursors.Default
            SwMsgE("Error occured!" & vbCrLf & tw.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Public Sub PFCombo()
        Try

            ' Clearing the columns first keeps repeated calls from stacking duplicate columns.
            lnkPFID.Properties.Columns.Clear() 'QUAMENO 1.4.2.9c EXPORT

            ' The union adds a PFID 0 "ALL" row with XO=1, so it sorts ahead of the real
            ' portfolios, which have XO=2 and are then ordered by name.
            SwFillLookup(lnkPFID, "Select PFID,Portfolio,Cur from (Select 0 as PFID,'ALL' as Portfolio,1 as XO,'ALL' as Cur union Select PFID,Portfolio,2 as XO,Currency as Cur from tblPortFolio left join vCurrency on tblPortFolio.lnkCurID = vCurrency.CurID) as t1 order by XO,Portfolio", "PFID", "Portfolio,Cur", False, "") 'QUAMENO 1.4.2.9c EXPORT
            Dim xRows As Long = cIntX(Dcount("*", "tblPortFolio", "")) + 1
            With lnkPFID.Properties
                .DropDownRows = If(xRows < 20, xRows, 20)
                .ShowHeader = True ' QUAMENO 1.4.2.9c EXPORT
                .PopupWidth = 200
                ' The two visible columns, 140 and 60 wide, together fill the 200-pixel popup.
                .Columns(1).Width = 140
                .Columns(2).Width = 60
                .Columns(1).Caption = "Portfolio Name"
                .Columns(2).Caption = "Currency"
            End With
        Catch ex As Exception
            SwHata(ex)
        End Try
    End Sub

    Private Sub GridClmnData()
        Try
            'REMOVE ALL REPOSITORY ITEMS
            For i As Integer = grd.RepositoryItems.Count - 1 To 0 Step -1
                If grd.RepositoryItems(i).Name <> "repDescription" Then grd.RepositoryItems.Remove(grd.RepositoryItems(i))
            Next

            ' The join with per-action counts from tblTransaction lists the most used actions
            ' first, with ties broken by name.
            Dim xSql As String = "Select ActionID,ActionName,ActionDescription from tblAction a " & _
                " left join (Select lnkActionID,count(*) as cnt from tblTransaction group by lnkActionID) t on a.ActionID = t.lnkActionID " & _
                " where ClientVisible=1 order by t.cnt desc,ActionName" 'STRING RELATED TO LoockUpEdit

            SwGrdCmb(grd, gv, 1, "Select PFID,Portfolio from tblPortFolio order by Portfolio", "PFID", _
                     "Portfolio", "Portfolio", False, "100", "")
            SwGrdCmb(grd, gv, 2, xSql, "ActionID", "ActionName,ActionDescription", "Action,Description", False, "100,300", "[Add]")
            SwGrdCmb(grd, gv, 3, "Select STID,Status,StatusDescription from tblStatus order by Status", "STID", "Status,StatusDescription", _
                     "Status,Description", False, "", "")
            SwGrdCmb(grd, gv, 4, "Select LotID,LotName,LotDescription from tblLot order by LotName", "LotID", "LotName,LotDescription", _
                   "Lot,Description", False, "", "")
            SwGrdCmb(grd, gv, 16, "Select CurID,Currency,Description from vCurrency order by Currency", "CurID", "Currency,Description", "Currency,Description", _
                     False, "", "")
            SwGrdCmb(grd, gv, 20, "Select SourceID,SourceName from tblSource order by SourceName", "SourceID", "SourceName", "Source", False, "", "")
            For i As Integer = 0 To grd.RepositoryItems.Count - 1
                ' The test passes when the item name occurs inside the literal string, so
                ' "Sw_grd_PFID" itself matches.
                If "Sw_grd_PFID".IndexOf(grd.RepositoryItems(i).Name) <> -1 Then
                    TryCast(grd.RepositoryItems(i), SwLookUpEdit).DropDownRows = 15
                ElseIf "Sw_grd_ActionID".IndexOf(grd.RepositoryItems(i).Name) <> -1 Then
                    With (TryCast(grd.RepositoryItems(i), SwLookUpEdit))
                        .DropDownRows = 15 'QUAMENO 1.5.0.111 BUG
                        .PopupWidth = 300 'QUAMENO 1.4.3.5
                        .Columns(0).Width = 70 'QUAMENO 1.4.3.4c
                        .Columns(1).Width = 230 'QUAMENO 1.4.3.3
                    End With
                End If
            Next

            SecurityCmb()

            SwGrdCmb(grd, gv, 26, "SELECT SID as STID,TypeName FROM tblSecurity left join tblSecurityTypes on tblSecurity.lnkTypeID = tblSecurityTypes.ID", "STID", "TypeName", "Type Name", _
                     False, "", "")

        Catch ex As Exception
            SwHata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Public way for other code to rebuild the symbol editor so it shows current securities.
    ''' </summary>
    Public Sub ResetSymbol()
        SecurityCmb()
    End Sub
    Private Sub SecurityCmb(Optional ByVal xSql As String = "")
        Try
            Dim Sql As String = "Select SID,Symbol,Description,TypeName,PriceFactor,lnkCurrencyID,XR from vSecurityCmb order by Symbol"
            If Not xSql.Equals("") Then Sql = xSql
            ' Any existing symbol editor is removed before it is rebuilt, so each call leaves
            ' exactly one Sw_grd_SID with fresh data and freshly attached handlers.
            If Not grd.RepositoryItems("Sw_grd_SID") Is Nothing Then grd.RepositoryItems.Remove(grd.RepositoryItems("Sw_grd_SID"))
            SwGrdCmb(grd, gv, 6, Sql, "SID", "Symbol,Description,TypeName,PriceFactor,lnkCurrencyID,XR", "Symbol,Description,Type,P.Factor,CurX,Cur", False, "", "")
            Dim RI As SwLookUpEdit = TryCast(grd.RepositoryItems("Sw_grd_SID"), SwLookUpEdit)
            ' Widths follow the query's column order: Symbol, Description, TypeName, PriceFactor,
            ' then XR at index 5; lnkCurrencyID at index 4 is hidden.
            RI.Columns(0).Width = 70
            RI.Columns(1).Width = 120 'QUAMENO EXPORT
            RI.Columns(2).Width = 70
            RI.Columns(3).Width = 60
            RI.Columns(5).Width = 60 'QUAMENO 1.4.3.3
            RI.Columns(4).Visible = False 'PF
            ' The Standard style lets the user type text that is not in the list, and that is what
            ' raises ProcessNewValue.
            RI.TextEditStyle = TextEditStyles.Standard
            Dim xButton As EditorButton = New EditorButton()
            xButton.ToolTip = "Security Info"
            xButton.Caption = "..."
            ' The "..." button comes after the editor's existing button, which is why
            ' Sec_ButtonClick looks for index 1.
            RI.Buttons.Add(xButton)
            RI.DropDownRows = 15
            RI.PopupWidth = 380
            AddHandler RI.ButtonClick, AddressOf Sec_ButtonClick
            AddHandler RI.ProcessNewValue, AddressOf Sec_ProcessNewValue
        Catch ex As Exception
            SwHata(ex)
        End Try
    End Sub

    Private Sub Sec_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs)
        Try
            ' Clearing the text leaves the event unhandled and offers no new security.
            If e.DisplayValue.ToString.Equals("") Then Exit Sub
            Dim xMsg As String = "Would you like to enter the new Symbol '" & e.DisplayValue & "'?"
            If DevExpress.XtraEditors.XtraMessageBox.Show(xMsg, "QUAMENO", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                Dim fNew As New fSecurity
                fNew.pNR = True
                fNew.pNewSymbol = e.DisplayValue
                ' Modal, so the combo is rebuilt and the symbol looked up only after the security
                ' form closes.
                fNew.ShowDialog()
                fNew.Dispose()
                SecurityCmb()
                ' Single quotes are doubled for the SQL literal; for example, O'Neil becomes
                ' O''Neil.
                Dim xSymbol As String = e.DisplayValue.ToString.Replace("'", "''")
                ' No SID means the security was not saved, so the event is just marked handled.
                ' Otherwise the new security's SID and description are written into the focused
                ' row, and an open security list is refreshed.
                If cIntX(Dlookup("SID", "tblSecurity", "Symbol='" & xSymbol & "'")) = 0 Then
                    e.Handled = True
                Else
                    gv.SetFocusedRowCellValue(collnkSID, Dlookup("SID", "tblSecurity", "Symbol='" & xSymbol & "'"))
                    gv.SetFocusedRowCellValue(colTDescription, Dlookup("Description", "tblSecurity", "Symbol='" & xSymbol & "'"))
                    If isLoaded("fSecurityList") Then fSecurityList.DataRefresh()
                    xCellValueChangedStart = False 'XVCS 'QUAMENO 1.4.2.9b
                End If
            Else
                e.Handled = True
            End If
        Catch ex As Exception
            SwHata(ex)
        End Try
    End Sub

    Private Sub Sec_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        If e.Button.Index = 1 Then
            ' A focused row with no security, or one with an ID of 0 or less, opens the security
            ' form for a new record; otherwise it opens that security. Either way the symbol
            ' editor is rebuilt afterwards.
            Dim f As New fSecurity : Dim xTwoQ As Long = cIntX(gv.GetFocusedRowCellValue(collnkSID))
            If xTwoQ <= 0 Then f.pNR = True Else f.pID = xTwoQ
            f.ShowDialog()
            f.Dispose()
            ResetSymbol()
        End If
    End Sub


End Class
