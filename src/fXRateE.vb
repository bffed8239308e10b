' Edit dialog for one row of tblXRate. It loads the row chosen through pID, or starts a blank form
' when pNR is set or the id is 0. The user edits the general fields and the MS_ and Y_ quote
' fields, and the form writes them back with an UPDATE or INSERT statement built from the
' controls. Load fills the lookups and controls, and FFC validates. btnApply and btnOK run a
' duplicate-name check, build and execute the SQL, then call UpdatePriceS, which depends on
' xChange set inside UpdateSQL and on the inverse flags captured at load. btnLocation and
' btnCheck_Click read a quote directory through the MSFL library into grdMS, and double-clicking a
' grid row copies its latest prices into the MS_ fields.
Imports DevExpress.XtraEditors.Repository

Public Class fXRateE
    ''' <summary>
    ''' Set by UpdateSQL when a stored price factor or inverse flag differs from the form.
    ''' UpdatePriceS reads it to decide whether to zero PriceS and clear the last-update columns, so
    ''' UpdateSQL must run before UpdatePriceS on each save; InsertSQL leaves it as it is.
    ''' </summary>
    Dim xChange As Boolean = False
    ''' <summary>
    ''' Key of the tblXRate row being edited. After an insert it is replaced by the largest XRID, so
    ''' later saves and UpdatePriceS target that row.
    ''' </summary>
    Dim xID As Long
    ''' <summary>
    ''' True makes the save path build an INSERT. It is cleared after the first successful insert,
    ''' so pressing Apply and then OK updates the new row instead of inserting it twice.
    ''' </summary>
    Dim xNR As Boolean
    Dim xRO As Boolean
    ''' <summary>
    ''' When xNR is set and this is not empty, Load puts it into tXR as the starting name.
    ''' </summary>
    Dim xNewXR As String = ""
    ''' <summary>
    ''' Price and factor of the loaded row: Load fills xPrevPrice from the XR column and xPrevFactor
    ''' from PriceFactor.
    ''' </summary>
    Dim xPrevPrice As Double = 0
    Dim xPrevFactor As Long = 1
    ''' <summary>
    ''' Inverse flags as they were when the row was loaded. UpdatePriceS compares them with the
    ''' current check boxes and writes PriceS=0 when the flag for the matching last-update source
    ''' was toggled.
    ''' </summary>
    Dim xPrev_InverseY As Boolean = False
    Dim xPrev_InverseMS As Boolean = False
    ''' <summary>
    ''' Set only at the end of a successful Load, so the lookup lists are filled once per form
    ''' instance.
    ''' </summary>
    Dim vFormLoaded As Boolean = False

    ''' <summary>
    ''' Write-only setters the caller uses before showing the form; Load reads xID and xNR, so both
    ''' must be set before Load runs.
    ''' </summary>
    Public WriteOnly Property pID() As Long
        Set(ByVal value As Long)
            xID = value
        End Set
    End Property

    Public WriteOnly Property pNR() As Boolean
        Set(ByVal value As Boolean)
            xNR = value
        End Set
    End Property

    Public WriteOnly Property pRO() As Boolean
        Set(ByVal value As Boolean)
            xRO = value
        End Set
    End Property

    ''' <summary>
    ''' Runs on every activation, not only the first. It returns to the General tab, re-reads the
    ''' date settings from sysPref and focuses tXR, so coming back to this window leaves the tab the
    ''' user was on.
    ''' </summary>
    Private Sub fXRateE_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        xtc.SelectedTabPage = tpGeneral
        TDate_Format()
        tXR.Focus()
    End Sub

   
    ''' <summary>
    ''' Builds one .NET custom date pattern from the sysPref date order, layout, separator and year
    ''' width, and applies it to both MS_Date and Y_Date. Example: order "DD MM YY", layout
    ''' "XX/XX/XX", separator "." and year "4 Digit" give "dd MM yyyy", then "dd.MM.yyyy"; with
    ''' separator "/" the result is "dd\/MM\/yyyy".
    ''' </summary>
    Private Sub TDate_Format()
        Try
            Dim RetVal As String
            Dim strsql As String
            Dim SRecordset As DataTable

            ' These defaults stand when sysPref has no row or a column is empty.
            Dim xFormat As String = "MM DD YY" 'default
            Dim xShow As String = "XX/XX/XX" 'default
            Dim xSeparator As String = "." 'default
            Dim xYear As String = "4 Digit" 'default

            strsql = "Select F_DateOrder,F_DateFormat,F_DateSeparator," & _
                    "F_YearFormat from sysPref"
            SRecordset = Sw.ExecSqlDT(strsql)
            ' Only the first sysPref row is used.
            If SRecordset.Rows.Count > 0 Then
                If Not SRecordset.Rows(0).Item(0).ToString.Equals("") Then
                    xFormat = SRecordset.Rows(0).Item(0)
                End If
                If Not SRecordset.Rows(0).Item(1).ToString.Equals("") Then
                    xShow = SRecordset.Rows(0).Item(1)
                End If
                If Not SRecordset.Rows(0).Item(2).ToString.Equals("") Then
                    xSeparator = SRecordset.Rows(0).Item(2)
                End If
                If Not SRecordset.Rows(0).Item(3).ToString.Equals("") Then
                    xYear = SRecordset.Rows(0).Item(3)
                End If
            End If
            If xSeparator.Equals("/") = True Then
                xSeparator = "\/"  'a / must be written as \/ in a CustomFormat string
            End If
            ' If the stored order matches none of the cases, RetVal stays empty, and the layout
            ' replacements below leave it empty.
            RetVal = ""
            If xYear = "4 Digit" Then
                Select Case xFormat
                    Case "MM DD YY"
                        RetVal = "MM dd yyyy"
                    Case "DD MM YY"
                        RetVal = "dd MM yyyy"
                    Case "YY MM DD"
                        RetVal = "yyyy MM dd"
                    Case "DD MMM YY"
                        RetVal = "dd MMM yyyy"
                End Select
                ' "XX XX XX" keeps the spaces and "XXXXXX" drops them, giving "ddMMyyyy". Any
                ' other layout keeps the spaces.
                Select Case xShow
                    Case "XX/XX/XX"
                        RetVal = RetVal.Replace(" ", xSeparator)
                    Case "XX XX XX"
                        RetVal = RetVal
                    Case "XXXXXX"
                        RetVal = RetVal.Replace(" ", "")
                End Select
            Else
                ' Same mapping with two-digit years; for example, "YY MM DD" gives "yy MM dd".
                Select Case xFormat
                    Case "MM DD YY"
                        RetVal = "MM dd yy"
                    Case "DD MM YY"
                        RetVal = "dd MM yy"
                    Case "YY MM DD"
                        RetVal = "yy MM dd"
                    Case "DD MMM YY"
                        RetVal = "dd MMM yy"
                End Select
                Select Case xShow
                    Case "XX/XX/XX"
                        RetVal = RetVal.Replace(" ", xSeparator)
                    Case "XX XX XX"
                        RetVal = RetVal
                    Case "XXXXXX"
                        RetVal = RetVal.Replace(" ", "")
                End Select
            End If

            ' Edit and display share the same pattern. MS_Date.Text and Y_Date.Text, which
            ' UpdateSQL and InsertSQL place into the SQL, are shown in this pattern.
            MS_Date.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            MS_Date.Properties.DisplayFormat.FormatString = RetVal
            MS_Date.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            MS_Date.Properties.EditFormat.FormatString = RetVal
            Y_Date.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            Y_Date.Properties.DisplayFormat.FormatString = RetVal
            Y_Date.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            Y_Date.Properties.EditFormat.FormatString = RetVal
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Sets the decimals for tXRUSD and fills the lookups. It then either loads the tblXRate row
    ''' for xID or resets the form for a new entry, and finally locks fields for low ids. Any
    ''' exception shows a message and leaves vFormLoaded False.
    ''' </summary>
    Private Sub fXRateE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' XR_DisplayDecPresion supplies the decimal count for the "n" format: "2" gives "n2",
            ' so 1234.5 shows as 1,234.50 in an en-US culture. An empty value falls back to four
            ' decimals.
            Dim DecimalPresion As String = Sw.Dlookup("XR_DisplayDecPresion", "sysPref", "PrefID=1").ToString
            If DecimalPresion.Equals("") = True Then
                tXRUSD.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                tXRUSD.Properties.EditFormat.FormatString = "n4"
                tXRUSD.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                tXRUSD.Properties.DisplayFormat.FormatString = "n4"
            Else
                tXRUSD.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                tXRUSD.Properties.EditFormat.FormatString = "n" & DecimalPresion
                tXRUSD.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                tXRUSD.Properties.DisplayFormat.FormatString = "n" & DecimalPresion
            End If
            If vFormLoaded = False Then FormComboData()
            ' Edit mode needs a nonzero xID with xNR False; every other combination gets the blank
            ' form titled "X-Rate".
            If xID <> 0 And Not xNR Then
                Me.Text = Sw.Dlookup("XR", "tblXRate", "XRID=" & xID) & " X-Rate"
                Dim MyDT As DataTable = Sw.ExecSqlDT("Select * from tblXRate where XRID=" & xID)
                If MyDT.Rows.Count > 0 Then
                    tXR.EditValue = MyDT.Rows(0).Item("XR")
                    ' cIntX and cDecX convert the stored PriceFactor and XR values into
                    ' xPrevFactor and xPrevPrice.
                    xPrevFactor = cIntX(MyDT.Rows(0).Item("PriceFactor"))
                    xPrevPrice = cDecX(MyDT.Rows(0).Item("XR"))
                    ' Each column is copied only when its text is not empty, because a NULL
                    ' column's ToString is empty; such columns leave the control at its designer
                    ' value.
                    If Not MyDT.Rows(0).Item("Country").ToString.Equals("") Then
                        tCountry.EditValue = MyDT.Rows(0).Item("Country")
                    End If
                    If Not MyDT.Rows(0).Item("Description").ToString.Equals("") Then
                        tDescription.EditValue = MyDT.Rows(0).Item("Description")
                    End If
                    If Not MyDT.Rows(0).Item("XRUSD").ToString.Equals("") Then
                        tXRUSD.EditValue = MyDT.Rows(0).Item("XRUSD")
                    End If
                    If Not MyDT.Rows(0).Item("LastUpdate").ToString.Equals("") Then
                        tLastUpdate.EditValue = MyDT.Rows(0).Item("LastUpdate")
                    End If
                    If Not MyDT.Rows(0).Item("lnkSourceID").ToString.Equals("") Then
                        lnkSourceID.EditValue = cIntX(MyDT.Rows(0).Item("lnkSourceID"))
                    End If
                    ' The lookup text is taken from tblSource by the row's lnkSourceID,
                    ' independent of the EditValue set just above.
                    lnkSourceID.Text = Sw.Dlookup("SourceName", "tblSource", _
                        "SourceID=" & MyDT.Rows(0).Item("lnkSourceID"))
                    If Not MyDT.Rows(0).Item("SymbolM").ToString.Equals("") Then
                        SymbolM.Text = MyDT.Rows(0).Item("SymbolM")
                    End If
                    If Not MyDT.Rows(0).Item("MS_Date").ToString.Equals("") Then
                        MS_Date.EditValue = SwFormatDate(NZ(MyDT.Rows(0).Item("MS_Date"), ""))
                    End If
                    If Not MyDT.Rows(0).Item("MS_Open").ToString.Equals("") Then
                        MS_Open.EditValue = MyDT.Rows(0).Item("MS_Open")
                    End If
                    If Not MyDT.Rows(0).Item("MS_High").ToString.Equals("") Then
                        MS_High.EditValue = MyDT.Rows(0).Item("MS_High")
                    End If
                    If Not MyDT.Rows(0).Item("MS_Low").ToString.Equals("") Then
                        MS_Low.EditValue = MyDT.Rows(0).Item("MS_Low")
                    End If
                    If Not MyDT.Rows(0).Item("MS_Close").ToString.Equals("") Then
                        MS_Close.EditValue = MyDT.Rows(0).Item("MS_Close")
                    End If
                    If Not MyDT.Rows(0).Item("MS_Periodicity").ToString.Equals("") Then
                        MS_Periodicity.EditValue = MyDT.Rows(0).Item("MS_Periodicity")
                    End If
                    ' MS_ForVal that is Nothing or converts to 0 falls back to 4, the same default
                    ' UpdateSQL and InsertSQL write when rgForVal has no text.
                    If MyDT.Rows(0).Item("MS_ForVal") Is Nothing Then
                        rgForVal.EditValue = 4
                    Else
                        If cIntX(MyDT.Rows(0).Item("MS_ForVal")) = 0 Then
                            rgForVal.EditValue = 4
                        Else
                            rgForVal.EditValue = cIntX(MyDT.Rows(0).Item("MS_ForVal"))
                        End If
                    End If
                    If Not MyDT.Rows(0).Item("MS_Location").ToString.Equals("") Then
                        Location.Text = MyDT.Rows(0).Item("MS_Location")
                    End If
                    ' MS_Inverse and Y_Inverse are assigned without an empty check. A NULL in
                    ' either column cannot convert to Boolean, so the assignment throws and Load
                    ' ends in its Catch.
                    cInverse.Checked = MyDT.Rows(0).Item("MS_Inverse")
                    'old value for MS_Inverse
                    xPrev_InverseMS = cInverse.Checked
                    If Not MyDT.Rows(0).Item("SymbolY").ToString.Equals("") Then
                        SymbolY.Text = MyDT.Rows(0).Item("SymbolY")
                    End If
                    If Not MyDT.Rows(0).Item("Y_Date").ToString.Equals("") Then
                        Y_Date.EditValue = SwFormatDate(NZ(MyDT.Rows(0).Item("Y_Date"), ""))
                    End If
                    If Not MyDT.Rows(0).Item("Y_Open").ToString.Equals("") Then
                        Y_Open.EditValue = MyDT.Rows(0).Item("Y_Open")
                    End If
                    If Not MyDT.Rows(0).Item("Y_High").ToString.Equals("") Then
                        Y_High.EditValue = MyDT.Rows(0).Item("Y_High")
                    End If
                    If Not MyDT.Rows(0).Item("Y_Low").ToString.Equals("") Then
                        Y_Low.EditValue = MyDT.Rows(0).Item("Y_Low")
                    End If
                    If Not MyDT.Rows(0).Item("Y_Close").ToString.Equals("") Then
                        Y_Close.EditValue = MyDT.Rows(0).Item("Y_Close")
                    End If
                    Y_Inverse.Checked = MyDT.Rows(0).Item("Y_Inverse")
                    'old value for Y_Inverse
                    xPrev_InverseY = Y_Inverse.Checked

                    If Not MyDT.Rows(0).Item("MS_PriceFactor").ToString.Equals("") Then
                        MS_PriceFactor.EditValue = MyDT.Rows(0).Item("MS_PriceFactor")
                    End If
                    If Not MyDT.Rows(0).Item("Y_PriceFactor").ToString.Equals("") Then
                        Y_PriceFactor.EditValue = MyDT.Rows(0).Item("Y_PriceFactor")
                    End If
                End If
                FFVisible()
            Else
                Me.Text = "X-Rate"
                ResetForm()
                ' New records show "Multiple" as the source lookup text, which satisfies the FFC
                ' check that this text is not empty.
                lnkSourceID.Text = "Multiple"
            End If
            If xNR And xNewXR.Equals("") = False Then
                tXR.EditValue = xNewXR
            End If
            ' Ids 1 to 30 keep their name, country and description fixed. Id 1 additionally locks
            ' its XR/USD value and both price factors.
            If xID >= 1 And xID <= 30 Then
                tXR.Properties.ReadOnly = True
                tCountry.Properties.ReadOnly = True
                tDescription.Properties.ReadOnly = True
            End If
            If xID = 1 Then  '### always 1
                tXRUSD.Properties.ReadOnly = True
                MS_PriceFactor.Properties.ReadOnly = True
                Y_PriceFactor.Properties.ReadOnly = True
            End If
            vFormLoaded = True
        Catch ex As Exception
            Sw.SwMsgE("Error occured!" & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the source lookup with tblSource rows 3 and 4, sorted by name, and fills rgForVal from
    ''' tblPriceField. UpdatePriceS tests lnkSourceID.EditValue for exactly these two ids. Errors
    ''' are swallowed, leaving the lookups as they were.
    ''' </summary>
    Public Sub FormComboData()
        Try
            Me.lnkSourceID.Properties.Columns.Clear()
            Dim strsql As String = "Select SourceID,SourceName from tblSource where " & _
                    "SourceID=3 or SourceID=4 order by SourceName"
            Sw.SwFillLookup(lnkSourceID, strsql, "SourceID", "SourceName", False, "")
            strsql = "Select ID,PF from tblPriceField order by PF"
            Sw.SwFillLookup(rgForVal, strsql, "ID", "PF", False, "")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub FFVisible()
    End Sub

    ''' <summary>
    ''' Clears every field for a new record. An exception from any assignment skips the remaining
    ''' ones without a message.
    ''' </summary>
    Private Sub ResetForm()
        Try
            tXR.Text = ""
            tDescription.Text = ""
            tCountry.Text = ""
            tXRUSD.EditValue = ""
            tLastUpdate.Text = ""
            lnkSourceID.Text = ""
            tPriceFactor.EditValue = ""
            ' The price factors start at 1 (the column default): InsertSQL writes them as numbers.
            MS_PriceFactor.EditValue = 1
            Y_PriceFactor.EditValue = 1
            SymbolM.Text = ""
            MS_Date.EditValue = ""
            MS_Open.EditValue = ""
            MS_High.EditValue = ""
            MS_Low.EditValue = ""
            MS_Close.EditValue = ""
            MS_Periodicity.EditValue = ""
            cInverse.Checked = False
            SymbolY.Text = ""
            Y_Date.EditValue = ""
            Y_Open.EditValue = ""
            Y_High.EditValue = ""
            Y_Low.EditValue = ""
            Y_Close.EditValue = ""
            Y_Inverse.Checked = False
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Closes without saving; anything an earlier Apply wrote stays in the table.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Checks three required fields in order: tXR, tXRUSD, then the source lookup text. It shows a
    ''' message and focuses the first empty one. It switches to the General tab first so the focused
    ''' control is visible, and restores the previous tab only when all checks pass. An exception
    ''' counts as a failed check.
    ''' </summary>
    Private Function FFC() As Boolean
        Try
            Dim oldtab As DevExpress.XtraTab.XtraTabPage
            oldtab = xtc.SelectedTabPage
            xtc.SelectedTabPage = tpGeneral
            If tXR.Text.Equals("") Then
                Sw.SwMsgE("Please Enter X-Rate")
                tXR.Focus()
                Return False
            End If

            If tXRUSD.Text.Equals("") Then
                Sw.SwMsgE("Please Enter XR/USD")
                tXRUSD.Focus()
                Return False
            End If

            If lnkSourceID.Text.Equals("") Then
                Sw.SwMsgE("Please Enter Update Source")
                lnkSourceID.Focus()
                Return False
            End If
            xtc.SelectedTabPage = oldtab
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Saves without closing: FFC, duplicate-name check, build the INSERT or UPDATE, execute it,
    ''' then call UpdatePriceS. The duplicate check compares upper-cased names with apostrophes
    ''' removed, and in edit mode it excludes the row's own XRID, so changing only the letter case
    ''' of a name is allowed.
    ''' </summary>
    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click

        If FFC() = False Then Exit Sub
        Dim MyQ As String
        If xNR Then
            If Sw.Dcount("*", "tblXRate", "UPPER(XR)='" & tXR.Text.Replace("'", "").ToUpper & "'") > 0 Then
                Sw.SwMsgE("X-Rate already exists! Can't duplicate.")
                Exit Sub
            End If
            ' UpdateSQL is not called on this path, so xChange keeps its earlier value for the
            ' UpdatePriceS call that follows.
            MyQ = InsertSQL()
        Else
            If Sw.Dcount("*", "tblXRate", "UPPER(XR)='" & tXR.Text.Replace("'", "").ToUpper & "' and XRID<>" & xID) > 0 Then
                Sw.SwMsgE("X-Rate already exists! Can't duplicate.")
                Exit Sub
            End If
            MyQ = UpdateSQL()
        End If
        ' An empty string means the SQL builder hit an exception, for example a number SqlNumber
        ' cannot parse.
        If MyQ.Equals("") Then
            Sw.SwMsgE("Error Occured!")
            Exit Sub
        Else
            Try
                Sw.ExecSql(MyQ)
                ' After an insert, the form switches to edit mode and takes the largest XRID in
                ' tblXRate as the new row's id, so UpdatePriceS and later saves address that row.
                If xNR Then
                    xNR = False
                    xID = Sw.DMax("XRID", "tblXRate", "")
                End If
                UpdatePriceS()
            Catch ex As Exception
                Sw.SwMsgE(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same save path as btnApply. After a successful save it also passes a newly inserted name to
    ''' fXRate when that form is loaded, sets DialogResult to OK and disposes the form; on a failed
    ''' save the form stays open.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Not FFC() Then Exit Sub
        Dim MyQ As String
        If xNR Then
            If Sw.Dcount("*", "tblXRate", "UPPER(XR)='" & tXR.Text.Replace("'", "").ToUpper & "'") > 0 Then
                Sw.SwMsgE("X-Rate already exists! Can't duplicate.")
                Exit Sub
            End If
            MyQ = InsertSQL()
        Else
            If Sw.Dcount("*", "tblXRate", "UPPER(XR)='" & tXR.Text.Replace("'", "").ToUpper & "' and XRID<>" & xID) > 0 Then
                Sw.SwMsgE("X-Rate already exists! Can't duplicate.")
                Exit Sub
            End If
            MyQ = UpdateSQL()
        End If

        If MyQ.Equals("") Then
            Sw.SwMsgE("Error Occured!")
            Exit Sub
        Else
            Try
                Sw.ExecSql(MyQ)
                If xNR Then
                    xNR = False
                    xID = Sw.DMax("XRID", "tblXRate", "")
                    If Sw.isLoaded("fXRate") Then
                        fXRate.xNewXR = tXR.Text
                    End If
                End If
                UpdatePriceS()
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Dispose()
            Catch ex As Exception
                Sw.SwMsgE(ex.Message)
            End Try
        End If


    End Sub

    ''' <summary>
    ''' First reads the stored price factors and inverse flags and sets xChange when any of them
    ''' differs from the form, for example a stored MS_PriceFactor of 1 against a form value of 10.
    ''' Text fields become quoted strings with apostrophes doubled, or null when empty, and numeric
    ''' fields go through SqlNumber. Returns an empty string on any exception.
    ''' </summary>
    Private Function UpdateSQL() As String
        Try
            Dim xUnit As String = ""
            xChange = False
            Dim MyQ As String
            Dim MyTest As DataTable = Sw.ExecSqlDT("Select MS_PriceFactor,Y_PriceFactor," & _
                    "MS_Inverse,Y_Inverse from tblXRate where XRID=" & xID)
            If MyTest.Rows.Count > 0 Then
                With MyTest(0)
                    ' These comparisons need the row as it is still stored, so UpdateSQL has to
                    ' run before the UPDATE executes.
                    If MS_PriceFactor.EditValue <> .Item(0) Then xChange = True
                    If Y_PriceFactor.EditValue <> .Item(1) Then xChange = True
                    ' IIf turns the stored flag into True or False before the comparison with the
                    ' check box.
                    If cInverse.Checked <> IIf(.Item(2), True, False) Then xChange = True
                    If Y_Inverse.Checked <> IIf(.Item(3), True, False) Then xChange = True
                End With
            End If
            ' When rgForVal has no text, 4 is written.
            Dim rgforval As String = "4" 'By Default
            If Me.rgForVal.Text.Equals("") = False Then
                rgforval = Me.rgForVal.EditValue.ToString
            End If
            ' A comma decimal separator becomes a point, so "1,2345" becomes "1.2345"; the value
            ' is written unquoted.
            Dim xXRUSD As String = tXRUSD.EditValue.ToString.Replace(",", ".")
            MyQ = ""
            MyQ = "Update tblXRate set "
            MyQ = MyQ & "XR='" & tXR.Text.Replace("'", "''") & "',"
            MyQ = MyQ & "Country=" & IIf(tCountry.Text.Equals(""), "null", "'" & tCountry.Text.Replace("'", "''") & "'") & ","
            MyQ = MyQ & "Description=" & IIf(tDescription.Text.Equals(""), "null", "'" & tDescription.Text.Replace("'", "''") & "'") & ","
            ' xUnit is always empty here, so this writes XRUSD from xXRUSD.
            MyQ = MyQ & IIf(xUnit.Equals(""), "XRUSD=" & xXRUSD, xUnit) & ","
            MyQ = MyQ & "MS_PriceFactor=" & SqlNumber(MS_PriceFactor.EditValue.ToString) & ","
            MyQ = MyQ & "Y_PriceFactor=" & SqlNumber(Y_PriceFactor.EditValue.ToString) & ","
            ' lnkSourceID.EditValue is concatenated as it is; FFC only checks the lookup text.
            MyQ = MyQ & "lnkSourceID=" & lnkSourceID.EditValue & ","
            MyQ = MyQ & "SymbolM=" & IIf(SymbolM.Text.Equals(""), "null", "'" & SymbolM.Text.Replace("'", "''") & "'") & ","
            MyQ = MyQ & "MS_Date=" & IIf(MS_Date.Text.Equals(""), "null", "'" & MS_Date.Text.Replace("'", "''") & "'") & ","
            MyQ = MyQ & "MS_Open=" & SqlNumber(MS_Open.Text) & ","
            MyQ = MyQ & "MS_High=" & SqlNumber(MS_High.Text) & ","
            MyQ = MyQ & "MS_Low=" & SqlNumber(MS_Low.Text) & ","
            MyQ = MyQ & "MS_Close=" & SqlNumber(MS_Close.Text) & ","
            MyQ = MyQ & "MS_Periodicity=" & IIf(MS_Periodicity.Text.Equals(""), "null", "'" & MS_Periodicity.Text.Replace("'", "''") & "'") & ","
            MyQ = MyQ & "MS_ForVal=" & rgforval & ","
            ' Check boxes are stored as 1 or 0.
            MyQ = MyQ & "MS_Inverse=" & IIf(cInverse.Checked = True, 1, 0) & ","
            MyQ = MyQ & "MS_Location=" & IIf(Location.Text.Equals(""), "null", "'" & Location.Text.Replace("'", "''") & "'") & ","
            MyQ = MyQ & "SymbolY=" & IIf(SymbolY.Text.Equals(""), "null", "'" & SymbolY.Text.Replace("'", "''") & "'") & ","
            MyQ = MyQ & "Y_Date=" & IIf(Y_Date.Text.Equals(""), "null", "'" & Y_Date.Text.Replace("'", "''") & "'") & ","
            MyQ = MyQ & "Y_Open=" & SqlNumber(Y_Open.Text) & ","
            MyQ = MyQ & "Y_High=" & SqlNumber(Y_High.Text) & ","
            MyQ = MyQ & "Y_Low=" & SqlNumber(Y_Low.Text) & ","
            MyQ = MyQ & "Y_Close=" & SqlNumber(Y_Close.Text) & ","
            MyQ = MyQ & "Y_Inverse=" & IIf(Y_Inverse.Checked = True, 1, 0)
            MyQ = MyQ & " where XRID=" & xID
            Return MyQ
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Builds the INSERT with the same field rules as UpdateSQL, with the column list in the same
    ''' order as the values below. It leaves xChange untouched and returns an empty string on any
    ''' exception.
    ''' </summary>
    Private Function InsertSQL() As String
        Try
            Dim MyQ As String = ""
            Dim rgforval As String = "4" 'By Default
            If Me.rgForVal.Text.Equals("") = False Then
                rgforval = Me.rgForVal.EditValue.ToString
            End If
            MyQ = "Insert into tblXRate (XR,Country,Description,XRUSD,MS_PriceFactor,Y_PriceFactor,"
            MyQ = MyQ & "lnkSourceID,SymbolM,MS_Date,MS_Open,MS_High,MS_Low,MS_Close,"
            MyQ = MyQ & "MS_Periodicity,MS_ForVal,MS_Inverse,MS_Location,SymbolY,"
            MyQ = MyQ & "Y_Date,Y_Open,Y_High,Y_Low,Y_Close,Y_Inverse) values ("
            MyQ = MyQ & "'" & tXR.Text.Replace("'", "''") & "',"
            MyQ = MyQ & IIf(tCountry.Text.Equals(""), "null", "'" & tCountry.Text.Replace("'", "''") & "'") & ","
            MyQ = MyQ & IIf(tDescription.Text.Equals(""), "null", "'" & tDescription.Text.Replace("'", "''") & "'") & ","
            ' Same comma-to-point conversion as in UpdateSQL, without SqlNumber.
            MyQ = MyQ & tXRUSD.EditValue.ToString.Replace(",", ".") & ","
            MyQ = MyQ & SqlNumber(MS_PriceFactor.EditValue.ToString) & ","
            MyQ = MyQ & SqlNumber(Y_PriceFactor.EditValue.ToString) & ","
            MyQ = MyQ & lnkSourceID.EditValue & ","
            MyQ = MyQ & IIf(SymbolM.Text.Equals(""), "null", "'" & SymbolM.Text.Replace("'", "''") & "'") & ","
            MyQ = MyQ & IIf(MS_Date.Text.Equals(""), "null", "'" & MS_Date.Text.Replace("'", "''") & "'") & ","
            MyQ = MyQ & SqlNumber(MS_Open.Text) & ","
            MyQ = MyQ & SqlNumber(MS_High.Text) & ","
            MyQ = MyQ & SqlNumber(MS_Low.Text) & ","
            MyQ = MyQ & SqlNumber(MS_Close.Text) & ","
            MyQ = MyQ & IIf(MS_Periodicity.Text.Equals(""), "null", "'" & MS_Periodicity.Text.Replace("'", "''") & "'") & ","
            MyQ = MyQ & rgforval & ","
            MyQ = MyQ & IIf(cInverse.Checked = True, 1, 0) & ","
            MyQ = MyQ & IIf(Location.Text.Equals(""), "null", "'" & Location.Text.Replace("'", "''") & "'") & ","
            MyQ = MyQ & IIf(SymbolY.Text.Equals(""), "null", "'" & SymbolY.Text.Replace("'", "''") & "'") & ","
            MyQ = MyQ & IIf(Y_Date.Text.Equals(""), "null", "'" & Y_Date.Text.Replace("'", "''") & "'") & ","
            MyQ = MyQ & SqlNumber(Y_Open.Text) & ","
            MyQ = MyQ & SqlNumber(Y_High.Text) & ","
            MyQ = MyQ & SqlNumber(Y_Low.Text) & ","
            MyQ = MyQ & SqlNumber(Y_Close.Text) & ","
            MyQ = MyQ & IIf(Y_Inverse.Checked = True, 1, 0)
            MyQ = MyQ & ")"
            Return MyQ
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Turns control text into an invariant-culture SQL literal. Empty text gives null, a comma
    ''' becomes a point, and "R" keeps all significant digits, so "1,5" gives 1.5 and "2E3" gives
    ''' 2000. Text with both a grouping and a decimal separator, such as "1.234,5", becomes
    ''' "1.234.5". Double.Parse rejects that, and the exception reaches the caller's Catch, which
    ''' returns an empty statement.
    ''' </summary>
    Private Function SqlNumber(ByVal text As String) As String
        If text.Equals("") Then Return "null"
        Dim value As Double = Double.Parse(text.Replace(",", "."), System.Globalization.NumberStyles.Float, _
                System.Globalization.CultureInfo.InvariantCulture)
        Return value.ToString("R", System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Lets the user pick a quote directory for the symbol in SymbolM. The dialog starts at
    ''' Location's text, or else at the sysPref FileLocation when Dir reports that directory exists.
    ''' A path failing M_Chkdir is rejected. One where M_SymbolInDirControl returns False offers to
    ''' list its contents; otherwise the path is stored in Location and tpMSTK is shown.
    ''' </summary>
    Private Sub btnLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLocation.Click
        Try
            Dim startLocation As String = ""
            If Location.Text.Equals("") = False Then startLocation = Location.Text
            Dim NrBrowser As New FolderBrowserDialog
            If startLocation.Equals("") = False Then
                NrBrowser.SelectedPath = startLocation
            Else
                Dim dLoc As String = Sw.Dlookup("FileLocation", "sysPref", "PrefID=1").ToString
                If dLoc.Equals("") = False Then
                    If Dir(dLoc, FileAttribute.Directory) <> "" Then
                        NrBrowser.SelectedPath = dLoc
                    End If
                End If
            End If
            If NrBrowser.ShowDialog() = DialogResult.OK Then
                If NrBrowser.SelectedPath.Equals("") = False Then
                    If Not M_Chkdir(NrBrowser.SelectedPath) Then
                        Sw.SwMsgE("Not a MetaStock directory!")
                        xtc.SelectedTabPage = tpMSTK
                        Exit Sub
                    End If
                    If Not M_SymbolInDirControl(SymbolM.Text, NrBrowser.SelectedPath.ToString) Then
                        Sw.SwMsgE("X-Rate not exist in this directory!")
                        ' Answering No returns to General and hides grdMS. Yes stores the path and
                        ' fills grdMS through btnCheck_Click, which reads Location.Text, so the
                        ' assignment has to come first.
                        If DevExpress.XtraEditors.XtraMessageBox.Show("Browse selected directory?", _
                                        "QUAMENO", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question, _
                                         System.Windows.Forms.MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.No Then
                            xtc.SelectedTabPage = tpGeneral
                            grdMS.Visible = False
                            Exit Sub
                        Else
                            Try
                                Location.Text = NrBrowser.SelectedPath
                                btnCheck_Click()
                            Catch ex As Exception
                                Cursor = Cursors.Default
                                Sw.SwMsgE("Error occured!" & vbCrLf & ex.Message)
                            Finally
                                Cursor = Cursors.Default
                            End Try
                            Exit Sub
                        End If

                    End If
                    Try
                        Cursor = Cursors.WaitCursor
                        Location.Text = NrBrowser.SelectedPath
                    Catch ex As Exception
                        Cursor = Cursors.Default
                        Sw.SwMsgE("Error occured!" & vbCrLf & ex.Message)
                    Finally
                        Cursor = Cursors.Default
                    End Try
                    xtc.SelectedTabPage = tpMSTK

                End If
            End If
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the securities of the directory in Location.Text in grdMS, one row per security with
    ''' its most recent price record. It initializes the MSFL library, opens the directory and walks
    ''' the securities with GetFirstSecurityInfo and GetNextSecurityInfo. For each one it locks,
    ''' counts, reads and unlocks. The directory is closed and the library shut down at the end, or
    ''' when opening fails.
    ''' </summary>
    Private Sub btnCheck_Click()
        Dim ret As Integer
        ret = MSFLHelper.MSFL.MSFL1_Initialize("PFM", "A", 9100)
        Dim hDirectory As Byte
        Dim sSecInfo As MSFLHelper.MSFL.MSFLSecurityInfo
        Dim sRecords() As MSFLHelper.MSFL.MSFLPriceRecord
        Dim ulRecsRead As UInt16
        Dim szSymbol As String
        Dim szName As String
        hDirectory = 0
        ' Column order matters: indexes 4 to 10 are hidden after binding, leaving Symbol, Name,
        ' Last Price and Lst Update visible. gvMS_DoubleClick reads the hidden columns by name.
        Dim dt As New DataTable
        dt.Columns.Add("Symbol")
        dt.Columns.Add("Name")
        dt.Columns.Add("Last Price")
        dt.Columns.Add("Lst Update")
        dt.Columns.Add("Last Update")
        dt.Columns.Add("Open Price")
        dt.Columns.Add("High Price")
        dt.Columns.Add("Low Price")
        dt.Columns.Add("Close Price")
        dt.Columns.Add("Volume")
        dt.Columns.Add("Periodicity")

        ret = MSFLHelper.MSFL.MSFL1_OpenDirectory(Location.Text, hDirectory, 4)
        ' Return code 1 from opening is reported as not a quote directory. The handle is closed
        ' and the library shut down before leaving, and the grid is hidden.
        If ret = 1 Then
            MsgBox("Not a MetaStock directory!")
            ret = MSFLHelper.MSFL.MSFL1_CloseDirectory(hDirectory)
            ret = MSFLHelper.MSFL.MSFL1_Shutdown()
            ' Error occured
            grdMS.Visible = False
            Exit Sub
        End If
        sSecInfo = New MSFLHelper.MSFL.MSFLSecurityInfo
        sSecInfo.dwTotalSize = &H94   'Set in front of every INFO
        ret = MSFLHelper.MSFL.MSFL1_GetFirstSecurityInfo(hDirectory, sSecInfo)
        While ret = 0 Or ret = 6   'Return code 0 = OK read, 6 Last rec read(perioada*)
            szSymbol = sSecInfo.szSymbol
            szName = sSecInfo.szName
            ' READ DATA RECORDS
            ReDim sRecords(0)
            ulRecsRead = 1

            'Perioada sau Secventa zilelor de citire a indicator/date

            ' This function also works without a Lock but the price history
            ' of a Security can change while we read the data. To get consistent
            ' data we should do this to prevent updates by MetaStock.
            ret = MSFLHelper.MSFL.MSFL1_LockSecurity(sSecInfo.hSecurity, 16)

            'Test records available, 1-50, no of read records
            ret = MSFLHelper.MSFL.MSFL1_GetDataRecordCount(sSecInfo.hSecurity, ulRecsRead)

            ' Securities with no records add no grid row but are still unlocked below.
            If ulRecsRead > 0 Then
                ' Seek to beginning of Security data
                ret = MSFLHelper.MSFL.MSFL1_SeekBeginData(sSecInfo.hSecurity)

                '   DateTime Record
                Dim pdtFromDate As New MSFLHelper.MSFL.DateTime
                ' ReDim with upper bound ulRecsRead gives ulRecsRead + 1 elements. The code takes
                ' index ulRecsRead - 1 as the most recent record, so 50 records give indexes 0 to
                ' 50, and index 49 is read.
                ReDim sRecords(ulRecsRead)

                Dim cPeriodicity As Char
                cPeriodicity = sSecInfo.cPeriodicity
                ret = MSFLHelper.MSFL.MSFL2_ReadMultipleRecs(sSecInfo.hSecurity, _
                 sRecords, _
                 pdtFromDate, _
                 ulRecsRead, _
                 3)  '2-Date Range ; 3 - perioada cat mai recenta

                Dim xSymbol As String
                Dim sPeriodicity As String
                Dim lDate As Integer
                Dim lTime As Integer
                Dim fPrice As Single, fClose As Single, fOpen As Single, fLow As Single, fHigh As Single
                Dim fVolume As Single
                Dim vDate As String, vDate2 As String
                fPrice = sRecords(ulRecsRead - 1).fClose
                fOpen = sRecords(ulRecsRead - 1).fOpen
                fClose = sRecords(ulRecsRead - 1).fClose
                fHigh = sRecords(ulRecsRead - 1).fHigh
                fLow = sRecords(ulRecsRead - 1).fLow
                fVolume = sRecords(ulRecsRead - 1).fVolume
                lDate = sRecords(ulRecsRead - 1).lDate
                vDate = Convert.ToString(lDate)
                lTime = sRecords(ulRecsRead - 1).lTime
                ' Last Price is the close as text with a point decimal, so 1,2345 becomes
                ' "1.2345". Lst Update holds the SwFormatDate output, and Last Update holds the
                ' raw lDate number as text.
                xSymbol = Convert.ToString(fPrice).Replace(",", ".")
                sPeriodicity = cPeriodicity.ToString
                vDate2 = SwFormatDate(vDate)
                dt.Rows.Add(szSymbol, szName, xSymbol, vDate2, vDate, fOpen, fHigh, fLow, fClose, fVolume, sPeriodicity)


            End If
            ret = MSFLHelper.MSFL.MSFL1_UnlockSecurity(sSecInfo.hSecurity)
            ' The loop continues while this returns 0 or 6, per the While condition above.
            ret = MSFLHelper.MSFL.MSFL1_GetNextSecurityInfo(sSecInfo.hSecurity, sSecInfo)
        End While
        grdMS.DataSource = dt
        ' Size the Columns
        gvMS.BestFitColumns()
        Dim kk As Integer
        ' Hides Last Update through Periodicity after BestFitColumns has sized all columns.
        For kk = 4 To 10
            gvMS.Columns(kk).Visible = False
        Next kk
        grdMS.Visible = True
        ' Finish

        ret = MSFLHelper.MSFL.MSFL1_CloseDirectory(hDirectory)
        ret = MSFLHelper.MSFL.MSFL1_Shutdown()
        xtc.SelectedTabPage = tpMSTK
        grdMS.Focus()
    End Sub

    ''' <summary>
    ''' Copies the focused grdMS row into the MS_ fields. MS_Close first gets Last Price, then Close
    ''' Price, both taken from the same record's close. MS_Date receives the raw Last Update text,
    ''' not the formatted Lst Update, and rgForVal goes back to 4. Errors are swallowed.
    ''' </summary>
    Private Sub gvMS_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvMS.DoubleClick
        If gvMS.SelectedRowsCount = 0 Then Exit Sub
        Try
            SymbolM.Text = NZ(gvMS.GetFocusedRowCellValue("Symbol"), "")
            MS_Close.Text = NZ(gvMS.GetFocusedRowCellValue("Last Price"), "")
            MS_Date.Text = NZ(gvMS.GetFocusedRowCellValue("Last Update"), "")
            MS_Open.Text = NZ(gvMS.GetFocusedRowCellValue("Open Price"), "")
            MS_High.Text = NZ(gvMS.GetFocusedRowCellValue("High Price"), "")
            MS_Low.Text = NZ(gvMS.GetFocusedRowCellValue("Low Price"), "")
            MS_Close.Text = NZ(gvMS.GetFocusedRowCellValue("Close Price"), "")
            MS_Periodicity.Text = NZ(gvMS.GetFocusedRowCellValue("Periodicity"), "")
            rgForVal.EditValue = 4 'default
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets PriceS for the saved row after the main statement. With xChange set, PriceS and
    ''' PriceStatus become 0 and LastUpdateSrc and LastUpdate are cleared. Otherwise, for source 3,
    ''' it checks LastUpdateSrc. When that is "MetaStock" or "Yahoo Finance" and the matching
    ''' inverse flag changed since load, PriceS becomes 0. If the flag is on, PriceS is
    ''' round(1/XRUSD,4), so XRUSD 0.8 gives 1.25; otherwise PriceS is XRUSD. Source 4 copies XRUSD.
    ''' Errors are swallowed.
    ''' </summary>
    Private Sub UpdatePriceS()
        Try
            Dim strSql As String = "Update tblXRate set PriceS="
            If xChange Then
                strSql = strSql & "0,PriceStatus=0,LastUpdateSrc=null,LastUpdate=null"
                strSql = strSql & " where XRID=" & xID
                Sw.ExecSql(strSql)
                Exit Sub
            End If
            Dim xLastSrc As Object
            If lnkSourceID.EditValue = 3 Then  'MS
                xLastSrc = NZ(Sw.Dlookup("LastUpdateSrc", _
                        "tblXRate", "XRID=" & xID), "")
                If xLastSrc = "MetaStock" Then
                    If Not xPrev_InverseMS = cInverse.Checked Then
                        strSql = strSql & "0"
                    Else
                        If cInverse.Checked Then
                            strSql = strSql & "round(1/XRUSD,4)"
                        Else
                            strSql = strSql & "XRUSD"
                        End If
                    End If
                ElseIf xLastSrc = "Yahoo Finance" Then
                    If Not xPrev_InverseY = Y_Inverse.Checked Then
                        strSql = strSql & "0"
                    Else
                        If Y_Inverse.Checked Then
                            strSql = strSql & "round(1/XRUSD,4)"
                        Else
                            strSql = strSql & "XRUSD"
                        End If
                    End If
                Else
                    ' Any other or empty LastUpdateSrc copies XRUSD without looking at the inverse
                    ' flags.
                    strSql = strSql & "XRUSD"
                End If
            ElseIf lnkSourceID.EditValue = 4 Then  'manual
                strSql = strSql & "XRUSD"
            End If
            strSql = strSql & " where XRID=" & xID
            Sw.ExecSql(strSql)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Shared by both price factor editors and tXRUSD: entering one selects its whole value so
    ''' typing replaces it.
    ''' </summary>
    Private Sub PriceFactor_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Y_PriceFactor.Enter, MS_PriceFactor.Enter, tXRUSD.Enter
        Try
            Dim DevControl As DevExpress.XtraEditors.SpinEdit = CType(sender, DevExpress.XtraEditors.SpinEdit)
            DevControl.SelectAll()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A mouse click can drop the selection made on Enter; when nothing is selected after the
    ''' click, the whole value is selected again.
    ''' </summary>
    Private Sub PriceFactor_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Y_PriceFactor.MouseUp, MS_PriceFactor.MouseUp, tXRUSD.MouseUp
        Try
            Dim DevControl As DevExpress.XtraEditors.SpinEdit = CType(sender, DevExpress.XtraEditors.SpinEdit)
            If String.IsNullOrEmpty(DevControl.SelectedText) Then DevControl.SelectAll()
        Catch ex As Exception

        End Try
    End Sub
End Class
