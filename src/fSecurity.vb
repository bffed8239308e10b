Imports DevExpress.XtraEditors

''' <summary>
''' Add or edit dialog for one tblSecurity row. Set pID to edit that row or pNR to add one (pNewSymbol
''' prefills the symbol of a new row). OK checks and saves, Cancel leaves the data file as it was.
''' Most editors carry the name of the column they edit (tLocation edits Location).
''' </summary>
Public Class fSecurity
    ''' <summary>
    ''' Adds or edits one tblSecurity row through a single list of editors. Load fills the lookups
    ''' once per form and clears the editors. For an existing SID it copies each column into its
    ''' editor by way of ColumnOf and SetValue. OK first runs FFC, then turns the same editors into
    ''' parallel column and value lists through GetValue, and inserts or updates with numbered
    ''' parameters. Alert changes are written at once, so the alerts loaded at start are rewritten
    ''' on Cancel or on any close without a save. The MetaStock region reads a chosen folder through
    ''' MSFLHelper so a security can be picked and its last price record copied in.
    ''' </summary>
    Dim xID As Long
    ''' <summary>
    ''' True while the form adds a row. pID clears it, and btnOK clears it after the insert once the
    ''' new SID is in xID.
    ''' </summary>
    Dim xNR As Boolean
    Dim xNewSymbol As String = ""
    ''' <summary>
    ''' Symbol as loaded; a different symbol on save is logged in tblSecurityChanges.
    ''' </summary>
    Dim xOldSymbol As String = ""
    ''' <summary>
    ''' The security's tblSecurityAlert rows as loaded. fSecurityAlert writes at once, so Cancel
    ''' writes these rows back when an alert was added, edited or deleted.
    ''' </summary>
    Dim xAlertsOrg As DataTable = Nothing
    ''' <summary>
    ''' Set before an alert dialog opens or a delete runs, so RestoreAlerts rewrites the rows even
    ''' when the alert dialog was cancelled.
    ''' </summary>
    Dim xAlertsChanged As Boolean = False
    ''' <summary>
    ''' Set only after a successful save, so FormClosing leaves the alerts as they are.
    ''' </summary>
    Dim xSaved As Boolean = False
    ''' <summary>
    ''' False until the first Load finishes. It keeps FormComboData to one call and stops
    ''' lnkTypeID_EditValueChanged from running TypeFields while the editors are being filled.
    ''' </summary>
    Dim vFormLoaded As Boolean = False

    ''' <summary>
    ''' Setting an ID selects edit mode. Because pNR(True) zeroes xID, the last of these two setters
    ''' called decides the mode.
    ''' </summary>
    Public WriteOnly Property pID() As Long
        Set(ByVal value As Long)
            xID = value
            xNR = False
        End Set
    End Property

    Public WriteOnly Property pNR() As Boolean
        Set(ByVal value As Boolean)
            xNR = value
            ' A new row also clears any preset symbol, so pNewSymbol must be set after pNR to
            ' survive. For example, pNewSymbol "X" then pNR True leaves the symbol empty.
            If value Then xID = 0 : xNewSymbol = ""
        End Set
    End Property

    Public WriteOnly Property pNewSymbol() As String
        Set(ByVal value As String)
            xNewSymbol = value
        End Set
    End Property

    ''' <summary>
    ''' The editors saved to tblSecurity, in the order of the column list of the SQL.
    ''' </summary>
    Private Function Editors() As Control()
        Return New Control() {Symbol, Description, lnkTypeID, lnkCurrencyID, lnkSourceID, Price, PriceFactor, _
            FixPrice, TargetPrice, Interest, PaymentDate, ExpirationDate, lnkFreqID, lnkSectorID, lnkSizeID, _
            lnkStyleID, lnkRegID, GrID, Note, SymbolM, MS_ForVal, tLocation, DescriptionM, MS_Date, MS_Open, _
            MS_High, MS_Low, MS_Close, MS_Volume, MS_Periodicity, SymbolY, DescriptionY}
    End Function

    ''' <summary>
    ''' Every editor's name is its column name except tLocation, which maps to Location.
    ''' </summary>
    Private Function ColumnOf(ByVal c As Control) As String
        If c Is tLocation Then Return "Location"
        Return c.Name
    End Function

    Private Sub fSecurity_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Lookups are filled only on the first load of this instance.
            If vFormLoaded = False Then FormComboData()
            ResetForm()
            ' The edit path needs both a nonzero ID and xNR False. Anything else opens an empty
            ' form for a new row.
            If xID <> 0 And Not xNR Then
                ' Each editor reads the column ColumnOf names. An editor without a matching column
                ' makes DataRow.Item throw, and the catch below shows the message.
                Dim MyDT As DataTable = DTP("Select * from tblSecurity where SID=@p0", xID)
                If MyDT.Rows.Count > 0 Then
                    For Each c As Control In Editors()
                        SetValue(c, MyDT.Rows(0).Item(ColumnOf(c)))
                    Next
                    LastUpdate.Text = SwFormatDate(cStrX(MyDT.Rows(0).Item("LastUpdate")))
                    ' xOldSymbol is set only when the row was found. If it stays empty, btnOK logs
                    ' no symbol change.
                    xOldSymbol = Symbol.Text
                End If
                Me.Text = Symbol.Text & " Security"
            Else
                Me.Text = "Security"
                If xNR And xNewSymbol.Equals("") = False Then Symbol.Text = xNewSymbol
            End If
            ' Called directly here because vFormLoaded is still False, so the type event handler
            ' skips it.
            TypeFields()
            AlertsFill()
            ' Snapshot taken after the grid fill. RestoreAlerts rewrites exactly these rows.
            xAlertsOrg = DTP("Select AlertID,lnkSID,XField,XOp,XValue,XAction from tblSecurityAlert where lnkSID=@p0", xID)
            xtc.SelectedTabPage = tpClass
            Me.ActiveControl = Symbol
            vFormLoaded = True
        Catch ex As Exception
            Sw.SwMsgE("Error occured!" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Refills every lookup and keeps the values chosen so far. The frequency list comes from
    ''' sysCmbData (Frm 'fSecurity', Cmb 'lnkFreqID'); that is why lnkFreqID sits on the form itself.
    ''' </summary>
    Public Sub FormComboData()
        Dim lk() As SwLookUpEditControl = {lnkTypeID, lnkCurrencyID, lnkSourceID, lnkSectorID, lnkSizeID, _
            lnkStyleID, lnkRegID, MS_ForVal, lnkFreqID}
        ' The chosen values are kept and written back after the refill, so refreshing the lists
        ' does not drop the current selection.
        Dim old(lk.Length - 1) As Object
        For i As Integer = 0 To lk.Length - 1
            old(i) = lk(i).EditValue
            lk(i).Properties.Columns.Clear()
        Next
        Try
            Sw.SwFillLookup(lnkTypeID, "Select ID,TypeName from tblSecurityTypes order by TypeName", "ID", "TypeName")
            Sw.SwFillLookup(lnkCurrencyID, "Select CurID,Currency from vCurrency order by Currency", "CurID", "Currency")
            Sw.SwFillLookup(lnkSourceID, "Select SourceID,SourceName from tblSource order by SourceName", "SourceID", "SourceName")
            Sw.SwFillLookup(lnkSectorID, "Select SectorID,SectorCode,SectorName from tblSector order by SectorCode", "SectorID", "SectorCode,SectorName")
            Sw.SwFillLookup(lnkSizeID, "Select SizeID,Size from tblSize order by SizeID", "SizeID", "Size")
            Sw.SwFillLookup(lnkStyleID, "Select StyleID,Style from tblStyle order by Style", "StyleID", "Style")
            Sw.SwFillLookup(lnkRegID, "Select RegID,RegionCode,RegionName from tblRegion order by RegionCode", "RegID", "RegionCode,RegionName")
            Sw.SwFillLookup(MS_ForVal, "Select ID,PF from tblPriceField order by PF", "ID", "PF")
            Sw.SwFillLookupHelper(lnkFreqID)
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
        For i As Integer = 0 To lk.Length - 1
            lk(i).EditValue = old(i)
        Next
    End Sub

    ''' <summary>
    ''' Clears every editor for a new entry; the price factor starts at 1 and the MetaStock price
    ''' field at 4, the defaults used elsewhere.
    ''' </summary>
    Private Sub ResetForm()
        For Each c As Control In Editors()
            SetValue(c, DBNull.Value)
        Next
        PriceFactor.EditValue = 1D
        MS_ForVal.EditValue = 4L
        LastUpdate.Text = ""
        xOldSymbol = ""
        grdMS.Visible = False
    End Sub

    Private Sub SetValue(ByVal c As Control, ByVal v As Object)
        ' The editor type decides how a stored value is shown. Anything that is not a check, spin,
        ' date or lookup editor gets the value as text.
        If TypeOf c Is CheckEdit Then
            CType(c, CheckEdit).Checked = CBool(NZ(v, False))
        ElseIf TypeOf c Is SpinEdit Then
            CType(c, SpinEdit).EditValue = cDecX(v)
        ElseIf TypeOf c Is DateEdit Then
            ' Nothing and DBNull clear the date. Any other value goes through CDate, which throws
            ' on text that is not a date.
            CType(c, DateEdit).EditValue = If(IsDBNull(v) OrElse v Is Nothing, Nothing, CObj(CDate(v)))
        ElseIf TypeOf c Is LookUpEdit Then
            CType(c, LookUpEdit).EditValue = v
        Else
            c.Text = cStrX(v)
        End If
    End Sub

    ''' <summary>
    ''' The value to store for an editor: empty text, dates and lookups become null, check boxes 1/0,
    ''' numbers Double. The read-only MetaStock prices are text and are stored as numbers.
    ''' </summary>
    Private Function GetValue(ByVal c As Control) As Object
        If TypeOf c Is CheckEdit Then
            ' Check boxes are stored as the integers 1 and 0, not as Boolean.
            Return IIf(CType(c, CheckEdit).Checked, 1, 0)
        ElseIf TypeOf c Is SpinEdit Then
            Return CDbl(cDecX(CType(c, SpinEdit).EditValue))
        ElseIf TypeOf c Is DateEdit Then
            If c.Text.Equals("") Then Return DBNull.Value
            ' Dates are stored as text in the sortable yyyy-MM-dd HH:mm:ss form, so text
            ' comparisons order them correctly. Any time of day is kept as entered.
            Return CDate(CType(c, DateEdit).EditValue).ToString("yyyy-MM-dd HH:mm:ss")
        ElseIf TypeOf c Is LookUpEdit Then
            Return DbVal(CType(c, LookUpEdit).EditValue)
        ElseIf c Is MS_Open Or c Is MS_High Or c Is MS_Low Or c Is MS_Close Or c Is MS_Volume Then
            If c.Text.Trim.Equals("") Then Return DBNull.Value
            ' A decimal comma becomes a point before invariant parsing, so "12,5" is stored as
            ' 12.5 in any culture.
            Return Double.Parse(c.Text.Replace(",", "."), System.Globalization.NumberStyles.Float, _
                    System.Globalization.CultureInfo.InvariantCulture)
        Else
            If c.Text.Trim.Equals("") Then Return DBNull.Value
            ' Other text is stored trimmed, and blank text becomes null.
            Return c.Text.Trim
        End If
    End Function

    Private Function DbVal(ByVal v As Object) As Object
        ' Nothing, DBNull and empty text all map to the single DBNull.Value. This is why FFC can
        ' test the result with Is.
        If v Is Nothing OrElse IsDBNull(v) OrElse v.ToString.Equals("") Then Return DBNull.Value
        Return v
    End Function

    ''' <summary>
    ''' Shows only the fields the chosen security type asks for (tblSecurityTypes flags).
    ''' </summary>
    Private Sub TypeFields()
        ' The five flags default to False. An unknown type or a failed query therefore hides every
        ' optional field.
        Dim f(4) As Boolean
        Try
            Dim dt As DataTable = DTP("Select TargetPrice,InterestRate,PaymentDate,ExpirationDate,Frequency " & _
                    "from tblSecurityTypes where ID=@p0", DbVal(lnkTypeID.EditValue))
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To 4
                    ' The flags are read by position in the select list, so f(0) is TargetPrice
                    ' and f(4) is Frequency.
                    f(i) = CBool(NZ(dt.Rows(0).Item(i), False))
                Next
            End If
        Catch ex As Exception
        End Try
        labTargetPrice.Visible = f(0) : TargetPrice.Visible = f(0)
        labInterest.Visible = f(1) : Interest.Visible = f(1)
        labPaymentDate.Visible = f(2) : PaymentDate.Visible = f(2)
        labExpirationDate.Visible = f(3) : ExpirationDate.Visible = f(3)
        labFrequency.Visible = f(4) : lnkFreqID.Visible = f(4)
    End Sub

    Private Sub lnkTypeID_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkTypeID.EditValueChanged
        If vFormLoaded Then TypeFields()
    End Sub

    ''' <summary>
    ''' Checks the required fields and refuses a symbol that another security already has
    ''' (compared case-insensitively).
    ''' </summary>
    Private Function FFC() As Boolean
        If Symbol.Text.Trim.Equals("") Then
            Sw.SwMsgE("Please Enter Symbol")
            Symbol.Focus()
            Return False
        End If
        If DbVal(lnkTypeID.EditValue) Is DBNull.Value Then
            Sw.SwMsgE("Please Enter Type")
            lnkTypeID.Focus()
            Return False
        End If
        If DbVal(lnkCurrencyID.EditValue) Is DBNull.Value Then
            Sw.SwMsgE("Please Enter Currency")
            lnkCurrencyID.Focus()
            Return False
        End If
        If DbVal(lnkSourceID.EditValue) Is DBNull.Value Then
            Sw.SwMsgE("Please Enter Update Source")
            lnkSourceID.Focus()
            Return False
        End If
        Dim n As Object
        ' A new row is checked against every row. An existing row excludes its own SID. Editing
        ' SID 7 from "abc" to "ABC" passes, because only row 7 matches.
        If xNR Then
            n = ScalarP("Select count(*) from tblSecurity where UPPER(Symbol)=UPPER(@p0)", Symbol.Text.Trim)
        Else
            n = ScalarP("Select count(*) from tblSecurity where UPPER(Symbol)=UPPER(@p0) and SID<>@p1", Symbol.Text.Trim, xID)
        End If
        If cIntX(n) > 0 Then
            Sw.SwMsgE("Symbol already exists! Can't duplicate.")
            Symbol.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Inserts or updates the row. A changed symbol of an existing security is logged in
    ''' tblSecurityChanges; the saved symbol is passed to fSecurityList so its list focuses it.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Not FFC() Then Exit Sub
        Try
            ' Both lists are filled in Editors order, so column i always pairs with @pi and value
            ' i.
            Dim cols As New List(Of String), vals As New List(Of Object)
            For Each c As Control In Editors()
                cols.Add(ColumnOf(c))
                vals.Add(GetValue(c))
            Next
            Dim xSymbol As String = Symbol.Text.Trim
            If xNR Then
                ' The 32 editors become @p0 to @p31. PriceStatus and AlertH are fixed at 0 only
                ' when a row is inserted.
                ExecP("Insert into tblSecurity (" & String.Join(",", cols) & ",PriceStatus,AlertH) values (" & _
                    String.Join(",", Enumerable.Range(0, cols.Count).Select(Function(i) "@p" & i)) & ",0,0)", vals.ToArray)
                ' The new SID is read right after the insert, so later alert actions and the
                ' caller see the saved row.
                xID = CLng(ScalarP("Select last_insert_rowid()"))
                xNR = False
            Else
                ' The SID is appended last, so its placeholder is @p32, one past the column
                ' parameters.
                vals.Add(xID)
                ExecP("Update tblSecurity set " & String.Join(",", cols.Select(Function(c, i) c & "=@p" & i)) & _
                    " where SID=@p" & cols.Count, vals.ToArray)
                ' A log row is written only when a symbol was loaded and differs by ordinal
                ' comparison, so a change of case alone is also logged.
                If xOldSymbol.Equals("") = False And xOldSymbol.Equals(xSymbol) = False Then
                    ExecP("Insert into tblSecurityChanges (ChangeDate,lnkSID,ExSymbol,NewSymbol) values (@p0,@p1,@p2,@p3)", _
                        Now.ToString("yyyy-MM-dd HH:mm:ss"), xID, xOldSymbol, xSymbol)
                End If
            End If
            xSaved = True
            ' The saved symbol is handed over only when that list form is open.
            If Sw.isLoaded("fSecurityList") Then
                fSecurityList.xNewSymbol = xSymbol
            End If
            ' The result is set before the form is disposed so the caller sees OK.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Dispose()
        Catch ex As Exception
            Sw.SwMsgE(ex.Message)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel undoes alert edits before the form goes away.
        RestoreAlerts()
        Me.Dispose()
    End Sub

    Private Sub fSecurity_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing by any route other than a successful OK also puts the alerts back.
        If Not xSaved Then RestoreAlerts()
    End Sub

#Region "ALERTS"

    Private Sub AlertsFill()
        grdAlert.DataSource = DTP("Select AlertID,XField,XOp,XValue,AlertType from vSecurityAlert where lnkSID=@p0", xID)
        ' A new security has no SID yet, so its alerts are added after it is saved.
        Dim en As Boolean = (xID <> 0 And Not xNR)
        btnAlertAdd.Enabled = en
        btnAlertEdit.Enabled = en
        btnAlertDelete.Enabled = en
    End Sub

    Private Sub btnAlertAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlertAdd.Click
        AlertOpen(True)
    End Sub

    Private Sub btnAlertEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlertEdit.Click, gvAlert.DoubleClick
        AlertOpen(False)
    End Sub

    Private Sub AlertOpen(ByVal NR As Boolean)
        Try
            ' Alerts need a saved SID, so this exits while the row is new.
            If xID = 0 Or xNR Then Exit Sub
            Dim f As New fSecurityAlert
            f.pSID = xID
            If NR Then
                f.pNR = True
            Else
                If gvAlert.RowCount = 0 Then Exit Sub
                f.pID = CLng(gvAlert.GetFocusedRowCellValue(colAlertID))
                f.pNR = False
            End If
            ' The flag is set before the dialog, because fSecurityAlert writes its changes itself.
            xAlertsChanged = True
            f.ShowDialog(Me)
            f.Dispose()
            ' The grid is refilled so it shows what the dialog wrote.
            AlertsFill()
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub

    Private Sub btnAlertDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlertDelete.Click
        Try
            ' With an empty grid there is no focused AlertID to delete.
            If gvAlert.RowCount = 0 Then Exit Sub
            If XtraMessageBox.Show("Confirm Delete?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                                   MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                xAlertsChanged = True
                ExecP("Delete from tblSecurityAlert where AlertID=@p0", CLng(gvAlert.GetFocusedRowCellValue(colAlertID)))
                AlertsFill()
            End If
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the security's alerts back as they were when the form was loaded.
    ''' </summary>
    Private Sub RestoreAlerts()
        ' Nothing happens if alerts were untouched, or if Load failed before the snapshot was
        ' taken.
        If Not xAlertsChanged Or xAlertsOrg Is Nothing Then Exit Sub
        ' The flag is cleared first, so a Cancel followed by FormClosing rewrites the rows only
        ' once.
        xAlertsChanged = False
        Try
            ' All current alerts are deleted, including ones added in this session. The originals
            ' are then inserted back with their own AlertID values, so their ids stay the same.
            ExecP("Delete from tblSecurityAlert where lnkSID=@p0", xID)
            For Each r As DataRow In xAlertsOrg.Rows
                ExecP("Insert into tblSecurityAlert (AlertID,lnkSID,XField,XOp,XValue,XAction) values (@p0,@p1,@p2,@p3,@p4,@p5)", _
                    r.Item(0), r.Item(1), r.Item(2), r.Item(3), r.Item(4), r.Item(5))
            Next
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub

#End Region

#Region "METASTOCK"

    ''' <summary>
    ''' Browses for the MetaStock folder (start: the current location, else sysPref FileLocation), as
    ''' fXRateE does: the folder must be a MetaStock
    ''' directory; when SymbolM is not in it, Yes lists its securities to pick from.
    ''' </summary>
    Private Sub btnLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocation.Click
        Try
            Dim NrBrowser As New FolderBrowserDialog
            If tLocation.Text.Equals("") = False Then
                NrBrowser.SelectedPath = tLocation.Text
            Else
                ' With no location yet, the folder in sysPref is offered, but only if it exists.
                Dim dLoc As String = Sw.Dlookup("FileLocation", "sysPref", "PrefID=1").ToString
                If dLoc.Equals("") = False AndAlso System.IO.Directory.Exists(dLoc) Then NrBrowser.SelectedPath = dLoc
            End If
            If NrBrowser.ShowDialog() = DialogResult.OK AndAlso NrBrowser.SelectedPath.Equals("") = False Then
                xtc.SelectedTabPage = tpMSTK
                ' On a rejected folder, tLocation keeps its previous value.
                If Not M_Chkdir(NrBrowser.SelectedPath) Then
                    Sw.SwMsgE("Not a MetaStock directory!")
                    Exit Sub
                End If
                ' When the symbol is missing, the folder is stored only if the user chooses to
                ' browse it. Either way the description is not filled.
                If Not M_SymbolInDirControl(SymbolM.Text, NrBrowser.SelectedPath) Then
                    Sw.SwMsgE("Security not exist in this directory!")
                    If XtraMessageBox.Show("Browse selected directory?", "QUAMENO", MessageBoxButtons.YesNo, _
                                           MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                        tLocation.Text = NrBrowser.SelectedPath
                        ListMS()
                    End If
                    Exit Sub
                End If
                tLocation.Text = NrBrowser.SelectedPath
                ' DescriptionM is filled only when empty, so a typed description is kept.
                If DescriptionM.Text.Equals("") Then DescriptionM.Text = xSymbolDescription
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            Sw.SwHata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Lists every security in tLocation into grdMS with its most recent price record (the loop
    ''' of fXRateE.btnCheck_Click).
    ''' </summary>
    Private Sub ListMS()
        Cursor = Cursors.WaitCursor
        Dim ret As Integer
        ' Return codes are checked only for opening the directory and for the listing loop. The
        ' other calls overwrite ret without a check.
        ret = MSFLHelper.MSFL.MSFL1_Initialize("PFM", "A", 9100)
        Dim hDirectory As Byte = 0
        Dim sSecInfo As MSFLHelper.MSFL.MSFLSecurityInfo
        Dim sRecords() As MSFLHelper.MSFL.MSFLPriceRecord
        Dim ulRecsRead As UInt16
        Dim dt As New DataTable
        For Each col As String In New String() {"Symbol", "Name", "Last Price", "Lst Update", "Last Update", _
                "Open Price", "High Price", "Low Price", "Close Price", "Volume", "Periodicity"}
            dt.Columns.Add(col)
        Next
        ' A return of 1 is treated as a folder that is not MetaStock. The directory is closed and
        ' the library shut down on this path as well.
        ret = MSFLHelper.MSFL.MSFL1_OpenDirectory(tLocation.Text, hDirectory, 4)
        If ret = 1 Then
            Sw.SwMsgE("Not a MetaStock directory!")
            ret = MSFLHelper.MSFL.MSFL1_CloseDirectory(hDirectory)
            ret = MSFLHelper.MSFL.MSFL1_Shutdown()
            grdMS.Visible = False
            Cursor = Cursors.Default
            Exit Sub
        End If
        sSecInfo = New MSFLHelper.MSFL.MSFLSecurityInfo
        sSecInfo.dwTotalSize = &H94
        ret = MSFLHelper.MSFL.MSFL1_GetFirstSecurityInfo(hDirectory, sSecInfo)
        ' Listing continues while the call returns 0 or 6. Any other code ends it.
        While ret = 0 Or ret = 6
            ReDim sRecords(0)
            ulRecsRead = 1
            ' ulRecsRead starts at 1 and is then replaced by the security's record count.
            ' Securities with no records add no row, but they are still unlocked.
            ret = MSFLHelper.MSFL.MSFL1_LockSecurity(sSecInfo.hSecurity, 16)
            ret = MSFLHelper.MSFL.MSFL1_GetDataRecordCount(sSecInfo.hSecurity, ulRecsRead)
            If ulRecsRead > 0 Then
                ret = MSFLHelper.MSFL.MSFL1_SeekBeginData(sSecInfo.hSecurity)
                Dim pdtFromDate As New MSFLHelper.MSFL.DateTime
                ' ReDim gives ulRecsRead + 1 slots. With 120 records there are 121 slots, and the
                ' row is built from sRecords(119), the last record read.
                ReDim sRecords(ulRecsRead)
                Dim cPeriodicity As Char = sSecInfo.cPeriodicity
                ret = MSFLHelper.MSFL.MSFL2_ReadMultipleRecs(sSecInfo.hSecurity, sRecords, pdtFromDate, ulRecsRead, 3)
                With sRecords(ulRecsRead - 1)
                    Dim vDate As String = Convert.ToString(.lDate)
                    ' The close is shown as text with a point. Lst Update is the formatted date,
                    ' and Last Update keeps the raw lDate text that gvMS_DoubleClick copies into
                    ' MS_Date.
                    dt.Rows.Add(sSecInfo.szSymbol, sSecInfo.szName, Convert.ToString(.fClose).Replace(",", "."), _
                        SwFormatDate(vDate), vDate, .fOpen, .fHigh, .fLow, .fClose, .fVolume, cPeriodicity.ToString)
                End With
            End If
            ret = MSFLHelper.MSFL.MSFL1_UnlockSecurity(sSecInfo.hSecurity)
            ret = MSFLHelper.MSFL.MSFL1_GetNextSecurityInfo(sSecInfo.hSecurity, sSecInfo)
        End While
        grdMS.DataSource = dt
        gvMS.BestFitColumns()
        ' Columns 4 to 10 are hidden but kept, because gvMS_DoubleClick reads them by name.
        For kk As Integer = 4 To 10
            gvMS.Columns(kk).Visible = False
        Next
        grdMS.Visible = True
        ' The directory is closed and the library shut down only after the grid is filled.
        ret = MSFLHelper.MSFL.MSFL1_CloseDirectory(hDirectory)
        ret = MSFLHelper.MSFL.MSFL1_Shutdown()
        Cursor = Cursors.Default
        grdMS.Focus()
    End Sub

    ''' <summary>
    ''' Copies the picked MetaStock security into the MetaStock fields and hides the list again.
    ''' </summary>
    Private Sub gvMS_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvMS.DoubleClick
        ' An empty list has no focused row to copy.
        If gvMS.RowCount = 0 Then Exit Sub
        Try
            SymbolM.Text = cStrX(gvMS.GetFocusedRowCellValue("Symbol"))
            DescriptionM.Text = cStrX(gvMS.GetFocusedRowCellValue("Name"))
            MS_Date.Text = cStrX(gvMS.GetFocusedRowCellValue("Last Update"))
            MS_Open.Text = cStrX(gvMS.GetFocusedRowCellValue("Open Price"))
            MS_High.Text = cStrX(gvMS.GetFocusedRowCellValue("High Price"))
            MS_Low.Text = cStrX(gvMS.GetFocusedRowCellValue("Low Price"))
            MS_Close.Text = cStrX(gvMS.GetFocusedRowCellValue("Close Price"))
            MS_Volume.Text = cStrX(gvMS.GetFocusedRowCellValue("Volume"))
            MS_Periodicity.Text = cStrX(gvMS.GetFocusedRowCellValue("Periodicity"))
            ' The price field is set back to 4, the same default ResetForm uses.
            MS_ForVal.EditValue = 4L
            grdMS.Visible = False
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "SQL WITH PARAMETERS"

    Private Sub ExecP(ByVal sql As String, ByVal ParamArray vals() As Object)
        Using c As SQLite.SQLiteCommand = Sw.SwCmd(sql, vals)
            c.ExecuteNonQuery()
        End Using
    End Sub

    Private Function ScalarP(ByVal sql As String, ByVal ParamArray vals() As Object) As Object
        Using c As SQLite.SQLiteCommand = Sw.SwCmd(sql, vals)
            Return c.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' All rows are loaded into a new DataTable before the reader and command close, so the caller
    ''' gets a table that needs no open reader.
    ''' </summary>
    Private Function DTP(ByVal sql As String, ByVal ParamArray vals() As Object) As DataTable
        Dim dt As New DataTable
        Using c As SQLite.SQLiteCommand = Sw.SwCmd(sql, vals)
            Using rdr As SQLite.SQLiteDataReader = c.ExecuteReader()
                dt.Load(rdr)
            End Using
        End Using
        Return dt
    End Function

#End Region

End Class
