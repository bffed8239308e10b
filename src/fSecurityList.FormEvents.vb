' Event handlers that tie the security list form to the main window's shared bars and prepare its
' grid. Load fills the security table, formats the grid and applies any saved default layout.
' Activated shows this form's menu items, attaches its export handlers and reapplies the price
' decimals and date format stored in sysPref. Deactivate hides those items and detaches the
' handlers, and FormClosed also clears the status captions. Most handlers swallow their errors, so
' a failed step leaves later steps in the same handler unrun.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Partial Class fSecurityList
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs on every activation, so the preferences are read again each time the form regains
    ''' focus. The handlers attached here are removed in Deactivate. That pairing keeps the shared
    ''' fMain export buttons routed to this form only while it is active.
    ''' </summary>
    Private Sub fSecurityList_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            Cursor = Cursors.WaitCursor
            Sw.MasterMenuUpdate(True)
            MasterMenu()
            LoadPref()
            TDate_Format()
            fMain.bsiUS.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            fMain.bsiUA.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            fMain.mnuImportS.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            fMain.bsiStop.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            fMain.mnuExport.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            AddHandler fMain.bbiXLS.ItemClick, AddressOf OnXLSClick
            AddHandler fMain.bbixlsx.ItemClick, AddressOf OnXLSXClick
            AddHandler fMain.bbiPdf.ItemClick, AddressOf OnPDFClick
            AddHandler fMain.bbiHtml.ItemClick, AddressOf OnHTMLClick
            AddHandler fMain.bbiCSV.ItemClick, AddressOf OnCSVClick
        Catch ex As Exception
            ' Errors are discarded without a message, and Finally still restores the cursor.
            Exit Try
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Builds a .NET custom date pattern from the four stored preferences and applies it to both
    ''' display and edit of pDate. For example, "DD MMM YY", "XX/XX/XX", "-" and "4 Digit" give "dd
    ''' MMM yyyy", which becomes "dd-MMM-yyyy".
    ''' </summary>
    Private Sub TDate_Format()
        Try
            Dim xDateOrder As String = "MM DD YY"
            Dim xDateFormat As String = "XX/XX/XX"
            Dim xDateSeparator As String = "."
            Dim xYearFormat As String = "4 Digit"
            Dim TDate As String = ""
            Dim sSQL As String = "Select F_DateOrder,F_DateFormat,F_DateSeparator,F_YearFormat from sysPref"
            Dim dt As DataTable = Sw.ExecSqlDT(sSQL)
            If dt.Rows.Count > 0 Then
                ' Only an empty or null value keeps the default. Any other stored value replaces it,
                ' even one that no Case below matches.
                If Not dt.Rows(0).Item(0).ToString.Equals("") Then xDateOrder = dt.Rows(0).Item(0)
                If Not dt.Rows(0).Item(1).ToString.Equals("") Then xDateFormat = dt.Rows(0).Item(1)
                If Not dt.Rows(0).Item(2).ToString.Equals("") Then xDateSeparator = dt.Rows(0).Item(2)
                If Not dt.Rows(0).Item(3).ToString.Equals("") Then xYearFormat = dt.Rows(0).Item(3)
            End If
            ' A bare "/" in a .NET date pattern stands for the culture's date separator, so it is
            ' escaped to force a literal slash.
            If xDateSeparator.Equals("/") Then xDateSeparator = "\/"
            TDate = ""
            ' Any year setting other than exactly "4 Digit" takes the two-digit branch.
            If xYearFormat = "4 Digit" Then
                Select Case xDateOrder
                    Case "MM DD YY"
                        TDate = "MM dd yyyy"
                    Case "DD MM YY"
                        TDate = "dd MM yyyy"
                    Case "YY MM DD"
                        TDate = "yyyy MM dd"
                    Case "DD MMM YY"
                        TDate = "dd MMM yyyy"
                End Select
                ' If the order matched no Case, TDate is still empty at this point. "XX XX XX"
                ' keeps the spaces, and "XXXXXX" joins the parts, giving for example "ddMMyyyy".
                Select Case xDateFormat
                    Case "XX/XX/XX"
                        TDate = TDate.Replace(" ", xDateSeparator)
                    Case "XX XX XX"
                        TDate = TDate
                    Case "XXXXXX"
                        TDate = TDate.Replace(" ", "")
                End Select
            Else
                Select Case xDateOrder
                    Case "MM DD YY"
                        TDate = "MM dd yy"
                    Case "DD MM YY"
                        TDate = "dd MM yy"
                    Case "YY MM DD"
                        TDate = "yy MM dd"
                    Case "DD MMM YY"
                        TDate = "dd MMM yy"
                End Select
                Select Case xDateFormat
                    Case "XX/XX/XX"
                        TDate = TDate.Replace(" ", xDateSeparator)
                    Case "XX XX XX"
                        TDate = TDate
                    Case "XXXXXX"
                        TDate = TDate.Replace(" ", "")
                End Select
            End If
            pDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            pDate.Properties.DisplayFormat.FormatString = TDate
            pDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            pDate.Properties.EditFormat.FormatString = TDate
        Catch ex As Exception
            Sw.SwHata(ex)
            Exit Try
        End Try
    End Sub

    ''' <summary>
    ''' Hides only the items that Activated showed. The time, download and start items are left as
    ''' they are.
    ''' </summary>
    Private Sub fSecurityList_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        Try
            Sw.MasterMenuUpdate(False)
            fMain.bsiUS.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            fMain.bsiUA.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            fMain.mnuImportS.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            fMain.bsiStop.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            fMain.mnuExport.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            RemoveHandler fMain.bbiXLS.ItemClick, AddressOf OnXLSClick
            RemoveHandler fMain.bbixlsx.ItemClick, AddressOf OnXLSXClick
            RemoveHandler fMain.bbiPdf.ItemClick, AddressOf OnPDFClick
            RemoveHandler fMain.bbiHtml.ItemClick, AddressOf OnHTMLClick
            RemoveHandler fMain.bbiCSV.ItemClick, AddressOf OnCSVClick
            ' When Yahoo Finance updating is selected and pStart is visible, pStart_Click is
            ' called as the form loses focus.
            If cUpdate.Text.Equals("Yahoo Finance") And pStart.Visible = True Then pStart_Click(sender, e)
        Catch ex As Exception
            Exit Try
        End Try
    End Sub

    ''' <summary>
    ''' Also blanks and hides the time and download captions and hides bsiStart, which Deactivate
    ''' leaves alone.
    ''' </summary>
    Private Sub fSecurityList_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            Cursor = Cursors.WaitCursor
            Sw.MasterMenuUpdate(False)
            fMain.mnuImportS.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            fMain.bsiTime.Caption = ""
            fMain.bsiDownload.Caption = ""
            fMain.bsiTime.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            fMain.bsiDownload.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            fMain.bsiStop.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            fMain.bsiStart.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Catch ex As Exception
            Exit Try
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub LoadPref()
        Try
            Dim sSQL As String = "Select DP_SharePrice from sysPref where PrefID=1"
            ' The stored decimal count becomes a numeric format, so 4 gives "n4". If the query
            ' returns nothing, ToString throws, the error is swallowed and the previous format
            ' stays.
            colPrice.DisplayFormat.FormatString = "n" & Sw.ExecSqlScalar(sSQL).ToString
        Catch ex As Exception
            Exit Try
        End Try
    End Sub
    Public Sub SecurityFormRefresh()
        Try
            HiglightControl()
            ' With ClearBeforeFill set, the fill replaces the table's rows instead of merging them
            ' into what is already loaded.
            Me.TblSecurityTableAdapter.ClearBeforeFill = True
            Me.TblSecurityTableAdapter.Fill(Me.DsSecurity.tblSecurity)
            ComboData()
        Catch ex As Exception
            Sw.SwHata(ex)
            Exit Try
        End Try
    End Sub
    Private Sub fSecurityList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SecurityFormRefresh()
            Sw.SwFormatGrid(grd, gv, Me.imageCollection1, True)
            grd.UseEmbeddedNavigator = False
            ' Taken after SwFormatGrid but before any saved layout is applied, so it reflects the
            ' freshly formatted grid.
            xLayoutString = Sw.SwParseLayout(gv)
            ' Looks up the layout flagged as default for this form and grid by name.
            SelLayout = Sw.cIntX(Sw.ExecSqlScalar("Select GLID from sysGrdLyt where Frm='" & Me.Name & "' and Grd='" & grd.Name & "' and Def=1")).ToString
            ' A result of "0" leaves the grid in its formatted state.
            If SelLayout.Equals("0") = False Then Sw.SwLoadGridLayoutByID(gv, CInt(SelLayout))
            ComboData()
            pStop_Click(sender, e)
            ' Reached only if every earlier step succeeded, since an exception jumps to the Catch.
            xLoad = True
        Catch ex As Exception
            Sw.SwHata(ex)
            Exit Try
        End Try
    End Sub
End Class
