' Lets the user view and edit the single preferences row in sysPref (PrefID=1). On Load, the
' currency lookup is filled first, then FillData copies the row into the editors, the mode set
' through pFS is applied, and the preview labels are built. Only after that is vFormLoaded set, so
' that edits from then on enable Apply and refresh the previews. OK and Apply both call SaveData,
' which writes every field back in one UPDATE and passes the auto-update settings to
' Business.SetAU. Closing the form makes an open fTransaction reload its preferences.
Imports DevExpress.XtraEditors

Public Class fPreferences
    ''' <summary>
    ''' Stays False while FillData fills the editors, so the change handlers neither enable Apply
    ''' nor reset the AU open and close times during loading.
    ''' </summary>
    Dim vFormLoaded As Boolean
    ''' <summary>
    ''' Set through pFS and read in Load, so it must be assigned before the form is shown. When
    ''' True, Cancel becomes Quit and the base currency stays editable.
    ''' </summary>
    Dim xFS As Boolean
    Public WriteOnly Property pFS() As Boolean
        Set(ByVal value As Boolean)
            xFS = value
        End Set
    End Property

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' In this mode, End stops the whole application rather than only this form.
        If xFS Then
            End
        Else
            Me.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' A cancelled dialog or an empty path changes nothing. A folder that Business.M_Chkdir rejects
    ''' shows an error and leaves FileLocation as it was.
    ''' </summary>
    Private Sub btnLocation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLocation.Click
        Dim x As New FolderBrowserDialog
        If x.ShowDialog = Windows.Forms.DialogResult.OK Then
            If Not x.SelectedPath.Equals("") Then
                If Business.M_Chkdir(x.SelectedPath) = False Then Sw.SwMsgE("Not a MetaStock directory!") : Exit Sub
                FileLocation.Text = x.SelectedPath
            End If
        End If
    End Sub

    Private Sub fPreferences_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Errors are swallowed, so a failed refresh of fTransaction never stops this form from
        ' closing.
        Try
            If Sw.isLoaded("fTransaction") Then
                fTransaction.LoadPref()
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub fPreferences_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Filled before FillData so that the stored currency code can match a row of the
            ' lookup.
            Sw.SwFillLookup(XR_BaseCurSymbol, "Select Currency,Currency as X from vCurrency order by Currency", "Currency", "X", False, "")
            FillData()
            If xFS Then
                btnCancel.Text = "Quit"
            Else
                XR_BaseCurSymbol.Properties.ReadOnly = True
                XR_BaseCurSymbol.Enabled = False
            End If
            Examples()
            vFormLoaded = True
            ' Called by hand once vFormLoaded is True, so that gcMH matches the loaded AU_Type.
            ' For any type other than 3 it also resets the open and close times to "00:00".
            rgAU_Type_SelectedIndexChanged(Nothing, Nothing)
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A DBNull column gives "" through ToString, so each empty check leaves that editor at its
    ''' designer default. If the query returns no rows, nothing changes. An exception shows its
    ''' message and skips the remaining fields of the row.
    ''' </summary>
    Private Sub FillData()
        Dim xSql As String = "Select * from sysPref where PrefID=1"
        Using dt As DataTable = Sw.ExecSqlDT(xSql)
            Try
                For Each row As DataRow In dt.Rows
                    If Not row.Item("FileLocation").ToString.Equals("") Then FileLocation.Text = row.Item("FileLocation").ToString
                    If Not row.Item("DP_Amount").ToString.Equals("") Then DP_Amount.Text = row.Item("DP_Amount").ToString
                    If Not row.Item("DP_ShareQty").ToString.Equals("") Then DP_ShareQty.Text = row.Item("DP_ShareQty").ToString
                    If Not row.Item("DP_SharePrice").ToString.Equals("") Then DP_SharePrice.Text = row.Item("DP_SharePrice").ToString
                    If Not row.Item("DP_Percentage").ToString.Equals("") Then DP_Percentage.Text = row.Item("DP_Percentage").ToString
                    If Not row.Item("DP_Ratio").ToString.Equals("") Then DP_Ratio.Text = row.Item("DP_Ratio").ToString
                    If Not row.Item("F_Time").ToString.Equals("") Then F_Time.Text = row.Item("F_Time").ToString
                    If Not row.Item("F_Number").ToString.Equals("") Then F_Number.Text = row.Item("F_Number").ToString
                    If Not row.Item("F_DateOrder").ToString.Equals("") Then F_DateOrder.Text = row.Item("F_DateOrder").ToString
                    If Not row.Item("F_DateFormat").ToString.Equals("") Then F_DateFormat.Text = row.Item("F_DateFormat").ToString
                    If Not row.Item("F_DateSeparator").ToString.Equals("") Then F_DateSeparator.Text = row.Item("F_DateSeparator").ToString
                    If Not row.Item("F_YearFormat").ToString.Equals("") Then F_YearFormat.Text = row.Item("F_YearFormat").ToString
                    If Not row.Item("XR_BaseCurSymbol").ToString.Equals("") Then XR_BaseCurSymbol.Text = row.Item("XR_BaseCurSymbol").ToString
                    ' EditValue is set as well as Text, so that the lookup selects the matching
                    ' currency row.
                    If Not row.Item("XR_BaseCurSymbol").ToString.Equals("") Then XR_BaseCurSymbol.EditValue = row.Item("XR_BaseCurSymbol").ToString
                    If Not row.Item("XR_DisplayDecPresion").ToString.Equals("") Then XR_DisplayDecPrecision.Text = row.Item("XR_DisplayDecPresion").ToString
                    If Not row.Item("Sec_FilePassword").ToString.Equals("") Then Sec_FilePassword.Text = row.Item("Sec_FilePassword").ToString
                    If Not row.Item("Sec_SavePeriodbyMin").ToString.Equals("") Then Sec_SavePeriodbyMin.Text = row.Item("Sec_SavePeriodbyMin").ToString

                    ' AU_Type is stored 1-based while the radio group index is 0-based. A stored 3
                    ' selects index 2. The change handler does nothing here because vFormLoaded is
                    ' still False.
                    If Not row.Item("AU_Type").ToString.Equals("") Then rgAU_Type.SelectedIndex = row.Item("AU_Type") - 1
                    ' Market open and close times are only loaded for type 3. For the other types
                    ' they keep their defaults and are later reset to "00:00".
                    If Not IsDBNull(row.Item("AU_Type")) AndAlso row.Item("AU_Type") = 3 Then
                        If Not row.Item("AU_Open").ToString.Equals("") Then AU_Open.EditValue = row.Item("AU_Open").ToString
                        If Not row.Item("AU_Close").ToString.Equals("") Then AU_Close.EditValue = row.Item("AU_Close").ToString
                    End If
                    If Not row.Item("AU_Time").ToString.Equals("") Then AU_Time.EditValue = row.Item("AU_Time").ToString
                    If Not row.Item("AU_TimeU").ToString.Equals("") Then AU_TimeU.EditValue = row.Item("AU_TimeU").ToString
                    ' Unlike the fields above, these two have no empty check, so the stored values
                    ' must convert directly to Boolean.
                    AU_DisOW.Checked = row.Item("AU_DisOW")
                    NoCopy.Checked = row.Item("NoCopy")
                Next
            Catch ex As Exception
                Sw.SwMsgC(ex.Message)
            End Try
        End Using

    End Sub

    Private Function SaveData() As Boolean
        ' The current tab is saved and the exchange-rate tab is shown, so that an empty base
        ' currency can be focused. When validation passes, the original tab is restored.
        Dim x As DevExpress.XtraTab.XtraTabPage = xtc.SelectedTabPage
        xtc.SelectedTabPage = tpXRate
        ' Exit Function returns the default False, so btnOK and btnApply stop without saving.
        If XR_BaseCurSymbol.Text.Equals("") Then Sw.SwMsgE("Please enter new Base Currency!") : XR_BaseCurSymbol.Focus() : Exit Function : Else : xtc.SelectedTabPage = x
        Try
            ' Builds one UPDATE that also sets FirstSetup=1. Numeric editors are inserted
            ' unquoted, and text editors inside quotes. FileLocation, base currency and password
            ' have their quotes doubled and become null when empty. A password of only asterisks
            ' and spaces also counts as empty, for example "****" becomes null.
            Dim xSql As String = "Update sysPref set FirstSetup=1,FileLocation=" & IIf(FileLocation.Text.Equals(""), "null", "'" & FileLocation.Text.Replace("'", "''") & "'") &
            ",DP_Amount=" & DP_Amount.Text & ",DP_ShareQty=" & DP_ShareQty.Text & _
            ",DP_SharePrice=" & DP_SharePrice.Text & ",DP_Percentage=" & DP_Percentage.Text & _
            ",DP_Ratio=" & DP_Ratio.Text & ",F_Time='" & F_Time.Text & "'" & _
            ",F_Number='" & F_Number.Text & "'" & ",F_DateOrder='" & F_DateOrder.Text & "'" & _
            ",F_DateFormat='" & F_DateFormat.Text & "'" & ",F_DateSeparator='" & F_DateSeparator.Text & "'" & _
            ",F_YearFormat='" & F_YearFormat.Text & "'" & _
            ",XR_BaseCurSymbol=" & IIf(XR_BaseCurSymbol.Text.Equals(""), "null", "'" & XR_BaseCurSymbol.Text.Replace("'", "''") & "'") & ",XR_DisplayDecPresion=" & XR_DisplayDecPrecision.Text & _
            ",Sec_FilePassword=" & IIf(Sec_FilePassword.Text.Replace("*", "").Trim.Equals(""), "null", "'" & Sec_FilePassword.Text.Replace("'", "''") & "'") & ",Sec_SavePeriodbyMin=" & Sec_SavePeriodbyMin.Text & _
            ",NoCopy=" & IIf(NoCopy.Checked, 1, 0) & _
            ",AU_Type=" & rgAU_Type.EditValue & ",AU_Open='" & AU_Open.Text & "',AU_Close='" & AU_Close.Text & "',AU_Time=" & AU_Time.Text & ",AU_TimeU=" & AU_TimeU.Text & ",AU_DisOW=" & IIf(AU_DisOW.Checked, 1, 0) & " where PrefID=1"
            Sw.ExecSql(xSql)
            ' Runs only after the UPDATE succeeds, and passes AU_DisOW as 1 or 0. An exception in
            ' either step shows its message and the function returns False.
            Business.SetAU(rgAU_Type.EditValue, AU_Open.Text, AU_Close.Text, AU_Time.Text, AU_TimeU.Text, IIf(AU_DisOW.Checked, 1, 0))
            Return True
        Catch ex As Exception
            Sw.SwMsgC(ex.Message)
        End Try
    End Function

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The form closes only after a successful save. Closing then raises FormClosed, which
        ' refreshes fTransaction.
        If SaveData() = False Then Exit Sub
        Me.Close()
    End Sub

    Private Sub btnApply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnApply.Click
        If SaveData() = False Then Exit Sub
        ' Apply stays disabled after a successful save until the shared EditValueChanged handler
        ' enables it again.
        btnApply.Enabled = False
    End Sub

    ''' <summary>
    ''' One handler covers the listed editors only. rgAU_Type, the AU time editors and NoCopy are
    ''' not in the list, so changing them does not enable Apply.
    ''' </summary>
    Private Sub FileLocation_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FileLocation.EditValueChanged, F_DateFormat.EditValueChanged, F_DateOrder.EditValueChanged, F_DateSeparator.EditValueChanged, F_Time.EditValueChanged, F_YearFormat.EditValueChanged, Sec_FilePassword.EditValueChanged, Sec_SavePeriodbyMin.EditValueChanged, XR_BaseCurSymbol.EditValueChanged, XR_DisplayDecPrecision.EditValueChanged, DP_Amount.EditValueChanged, DP_ShareQty.EditValueChanged, DP_SharePrice.EditValueChanged, DP_Percentage.EditValueChanged, DP_Ratio.EditValueChanged, F_Number.EditValueChanged
        If vFormLoaded Then
            btnApply.Enabled = True
            Examples()
        End If
    End Sub

    Private Sub NoCopy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoCopy.CheckedChanged
        ' While NoCopy is checked, the save period cannot be edited.
        Sec_SavePeriodbyMin.Properties.ReadOnly = NoCopy.Checked
    End Sub

    ''' <summary>
    ''' Rebuilds every preview label from the current editor values. It runs at load and after each
    ''' tracked edit.
    ''' </summary>
    Private Sub Examples()
        ExamplesDP(DP_Amount, LabAmount)
        ExamplesDP(DP_ShareQty, LabShareQty)
        ExamplesDP(DP_SharePrice, LabSharePrice)
        ExamplesDP(DP_Percentage, LabPercentage)
        ExamplesDP(DP_Ratio, LabRatio)

        If F_Time.Text = "12h (11:30 PM)" Then
            ' 12-hour preview: hour 23 gives "11", hour 0 gives "12", and hours 12 to 23 get "PM".
            ' For example, 23:05 shows "11:05 PM". Now.Hour.ToString - 12 relies on VB converting
            ' the string back to a number.
            LabTime.Text = IIf(Now.Hour > 12, (Now.Hour.ToString - 12), IIf(Now.Hour = 0, "12", Now.Hour.ToString)) & ":" & IIf(Now.Minute < 10, "0" & Now.Minute.ToString, Now.Minute.ToString) & " " & IIf(Now.Hour >= 12, "PM", "AM")
        Else
            ' 24-hour preview pads hour and minute to two digits, so 9:05 shows "09:05".
            LabTime.Text = IIf(Now.Hour < 10, "0" & Now.Hour.ToString, Now.Hour.ToString) & ":" & IIf(Now.Minute < 10, "0" & Now.Minute.ToString, Now.Minute.ToString)
        End If

        LabNumber.Text = F_Number.Text

        ' The sample date is 31 December of the current year, so day and month are clearly
        ' different. "DD MM YY" with "4 Digit" shows "31 12" followed by the four-digit year.
        If F_YearFormat.Text = "4 Digit" Then
            Select Case F_DateOrder.Text
                Case "MM DD YY"
                    LabDateOrder.Text = String.Format("{0:MM dd yyyy}", DateSerial(Year(Now.Date), 12, 31))
                Case "DD MM YY"
                    LabDateOrder.Text = String.Format("{0:dd MM yyyy}", DateSerial(Year(Now.Date), 12, 31))
                Case "YY MM DD"
                    LabDateOrder.Text = String.Format("{0:yyyy MM dd}", DateSerial(Year(Now.Date), 12, 31))
                Case "DD MMM YY"
                    LabDateOrder.Text = String.Format("{0:dd MMM yyyy}", DateSerial(Year(Now.Date), 12, 31))
            End Select

            ' "XX/XX/XX" replaces the spaces with the chosen separator, so "/" gives "31/12/...".
            ' "XXXXXX" removes the spaces. A value that matches no case leaves the label as it
            ' was.
            Select Case F_DateFormat.Text
                Case "XX/XX/XX"
                    LabDateFormat.Text = LabDateOrder.Text.Replace(" ", F_DateSeparator.Text)
                Case "XX XX XX"
                    LabDateFormat.Text = LabDateOrder.Text
                Case "XXXXXX"
                    LabDateFormat.Text = LabDateOrder.Text.Replace(" ", "")
            End Select

        Else
            Select Case F_DateOrder.Text
                Case "MM DD YY"
                    LabDateOrder.Text = String.Format("{0:MM dd yy}", DateSerial(Year(Now.Date), 12, 31))
                Case "DD MM YY"
                    LabDateOrder.Text = String.Format("{0:dd MM yy}", DateSerial(Year(Now.Date), 12, 31))
                Case "YY MM DD"
                    LabDateOrder.Text = String.Format("{0:yy MM dd}", DateSerial(Year(Now.Date), 12, 31))
                Case "DD MMM YY"
                    LabDateOrder.Text = String.Format("{0:dd MMM yy}", DateSerial(Year(Now.Date), 12, 31))
            End Select

            Select Case F_DateFormat.Text
                Case "XX/XX/XX"
                    LabDateFormat.Text = LabDateOrder.Text.Replace(" ", F_DateSeparator.Text)
                Case "XX XX XX"
                    LabDateFormat.Text = LabDateOrder.Text
                Case "XXXXXX"
                    LabDateFormat.Text = LabDateOrder.Text.Replace(" ", "")
            End Select
        End If
        ' The year-format preview simply repeats the final date preview.
        LabYearFormat.Text = LabDateFormat.Text

        ExamplesDP(XR_DisplayDecPrecision, LabDisplayDecPrecision)
    End Sub

    ''' <summary>
    ''' The label shows "123", then a comma and as many zeros as the spin value. A value of 2 gives
    ''' "123,00", and 0 gives just "123". The Object loop variable makes the bound late-bound.
    ''' </summary>
    Private Sub ExamplesDP(ByVal x As SpinEdit, ByVal y As LabelControl)
        y.Text = "123"
        If Not x.Text = 0 Then
            y.Text = y.Text & ","
            For a As Object = 1 To x.EditValue Step 1
                y.Text = y.Text & "0"
            Next
        End If
    End Sub

    Private Sub rgAU_Type_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rgAU_Type.SelectedIndexChanged
        ' Does nothing during loading. Load calls it once vFormLoaded is set.
        If vFormLoaded Then
            ' Only type 3 uses the market-hours group. Any other type disables it and resets both
            ' times to "00:00", which SaveData then writes.
            If rgAU_Type.EditValue = 3 Then
                gcMH.Enabled = True
                gcMH.TabStop = True
            Else
                gcMH.Enabled = False
                gcMH.TabStop = False
                AU_Close.EditValue = "00:00"
                AU_Open.EditValue = "00:00"
            End If
        End If
    End Sub

End Class
