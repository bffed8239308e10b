' Supports the mapping step of a transaction import form by previewing the chosen date layout,
' registering the action codes found in the loaded rows, and saving the current column mapping as
' a named template. Action values read from the loaded table dt go into tblActMap, which fActMap
' then edits. When a template is saved, that map is copied into tblTransImportTempD under the new
' template's ID. Template loading sets LoadTempID, and bActionMap_Click reads it to pre-fill
' mappings from that template. All database work goes through the Sw helper with SQL built as
' strings.
Imports System.Data.SqlTypes
Imports Microsoft.MSDN.Samples.GraphicsMetafile
Imports DevExpress.XtraEditors

Partial Public Class fImportTransactions
    Inherits DevExpress.XtraEditors.XtraForm



#Region " Sırketlere özel "

    ''' <summary>
    ''' Sets the NeedRefresh entry in sysGV to 1. A row whose GVValue is null is not counted, so in
    ''' that case an insert is issued instead of an update.
    ''' </summary>
    Private Sub NeedRefresh()
        Try
            Dim SqlCuml As String = ""


            If Sw.Dcount("*", "sysGV", "GVName='NeedRefresh' and GVValue is not null") > 0 Then
                SqlCuml = "Update sysGV set GVValue=1 where GVName='NeedRefresh'"
            Else
                SqlCuml = "Insert into sysGV (GVName,GVValue) values ('NeedRefresh',1)"
            End If

            ' Any exception here is swallowed, so a failed write leaves the flag as it was and
            ' shows no message.
            Sw.ExecSql(SqlCuml)

        Catch ex As Exception

        End Try
    End Sub

    'Miktar ve fiyatların carpımlarını belirliyor.
    Private Function CarpanKontrol(ByVal xAction As Long) As Long
        ' Gives the sign that quantities and prices are multiplied by for an action code. Only
        ' codes 1, 6, 7, 10 and 23 give -1. Every other code, listed or not, gives 1: for example
        ' 7 gives -1, 12 gives 1 and 99 falls to Case Else and gives 1.
        Try
            Select Case xAction
                Case 1 'Mevduat Faizi Eksi
                    Return -1
                Case 2 'Ödenmiş Faiz Eksi
                    Return 1

                Case 3 'Tutulan Faiz Eksi
                    Return 1

                Case 4 'Senet Faizi Eksi
                    Return 1

                Case 5 'Tahvil Faizi Eksi
                    Return 1

                Case 6 'Vadeli Mevduat Faizi Eksi
                    Return -1

                Case 7 'Kredi Faizi Eksi
                    Return -1

                Case 8 'Para Girisi Arti
                    Return 1

                Case 9 'Para Cıkısı Arti
                    Return 1

                Case 10 'Gerçek Faiz Arti
                    Return -1

                Case 11 'Gerçek Temettü Arti
                    Return 1

                Case 12 'Tahvil Alımı Arti
                    Return 1

                Case 13 'Senet Alımı
                    Return 1

                Case 14 'Hisse Senedi Kapatma
                    Return 1

                Case 15 'Dönem Hasılatları Arti
                    Return 1

                Case 16 'Dönem Giderleri Eksi
                    Return 1

                Case 17 'Tahvil/Senet Satısı Arti 'Bu düzeltildi
                    Return 1

                Case 18 'Satılan Şirket Hisselerine Ait Total Kar Arti
                    Return 1
                Case 19 'Satılan Şirket Hisselerine Ait Total Maliyet Eksi
                    Return 1

                Case 20 'Senede İskonto Eksi
                    Return 1
                Case 21 'Geri Alım Eksi
                    Return 1
                Case 22 'Opsiyon Defterle Kapatma Arti
                    Return 1
                Case 23 'Opsiyon Defterle Kapatma Eksi
                    Return -1
                Case 24 'Hisse goruntu,simgeleri arasında degisiklik
                    Return 1


                Case 25 'Short Kapatma Eksi
                    Return 1

                Case 26 'Short Kapatma
                    Return 1

                Case 27 'Cash IN
                    Return 1

                Case 28 'Cash Out
                    Return 1


                Case 43 'Sade Para alim satim
                    Return 1
                Case Else
                    Return 1

            End Select
        Catch ex As Exception
            ' The error path also yields 1, so the result is always -1 or 1 and never zero.
            Return 1
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Each of the four date combos redraws the sample on change, so the preview tracks every
    ''' setting.
    ''' </summary>
    Private Sub cmbYearFormat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbYearFormat.SelectedIndexChanged
        ShowDateSample()
    End Sub
    ''' <summary>
    ''' Formats the 31st of December of the current year in the chosen field order and year width,
    ''' then applies the separator style. For example, "4 Digit", "DD MM YY" and "XX/XX/XX" with
    ''' separator "/" give 31/12/ followed by the four-digit year.
    ''' </summary>
    Private Sub ShowDateSample()
        ' Any year-format text other than "4 Digit" takes the two-digit branch below.
        If cmbYearFormat.Text = "4 Digit" Then
            Select Case cmbDateOrder.Text
                Case "MM DD YY"

                    lSample.Text = String.Format("{0:MM dd yyyy}", DateSerial(Year(Now.Date), 12, 31))
                Case "DD MM YY"

                    lSample.Text = String.Format("{0:dd MM yyyy}", DateSerial(Year(Now.Date), 12, 31))
                Case "YY MM DD"
                    lSample.Text = String.Format("{0:yyyy MM dd}", DateSerial(Year(Now.Date), 12, 31))

                Case "DD MMM YY"

                    ' MMM writes the abbreviated month name of the current culture, so this
                    ' sample's length depends on the locale.
                    lSample.Text = String.Format("{0:dd MMM yyyy}", DateSerial(Year(Now.Date), 12, 31))
            End Select
            ' If the order text matches no case, lSample keeps its previous text, and the
            ' separator step below still rewrites it. "XX XX XX" keeps the spaces from the format
            ' strings.
            Select Case cmbDateFormat.Text
                Case "XX/XX/XX"
                    lSample.Text = lSample.Text.Replace(" ", cmbDateSeparator.Text)
                Case "XX XX XX"

                Case "XXXXXX"
                    lSample.Text = lSample.Text.Replace(" ", "")
            End Select
        Else
            Select Case cmbDateOrder.Text
                Case "MM DD YY"

                    lSample.Text = String.Format("{0:MM dd yy}", DateSerial(Year(Now.Date), 12, 31))

                Case "DD MM YY"

                    lSample.Text = String.Format("{0:dd MM yy}", DateSerial(Year(Now.Date), 12, 31))
                Case "YY MM DD"
                    lSample.Text = String.Format("{0:yy MM dd}", DateSerial(Year(Now.Date), 12, 31))

                Case "DD MMM YY"
                    lSample.Text = String.Format("{0:dd MMM yy}", DateSerial(Year(Now.Date), 12, 31))
            End Select

            Select Case cmbDateFormat.Text
                Case "XX/XX/XX"
                    lSample.Text = lSample.Text.Replace(" ", cmbDateSeparator.Text)
                Case "XX XX XX"

                Case "XXXXXX"
                    lSample.Text = lSample.Text.Replace(" ", "")
            End Select
        End If

    End Sub

    Private Sub cmbDateSeparator_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDateSeparator.SelectedIndexChanged
        ShowDateSample()
    End Sub

    Private Sub cmbDateFormat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDateFormat.SelectedIndexChanged
        ShowDateSample()
    End Sub

    Private Sub cmbDateOrder_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDateOrder.SelectedIndexChanged
        ShowDateSample()
    End Sub

    ''' <summary>
    ''' Makes sure every action value in the chosen column of dt has a row in tblActMap, then opens
    ''' the map editor.
    ''' </summary>
    Private Sub bActionMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bActionMap.Click
        Try
            Dim sSql As String = ""
            For Each dr As DataRow In dt.Rows
                ' The column is picked by the action combo's index, so the combo items must follow
                ' dt's column order. A negative index throws and ends up in the error message
                ' below.
                Dim zVal As String = dr(cmbAction.SelectedIndex)
                ' Quotes are doubled so the value can sit inside the SQL string literals that
                ' follow.
                zVal = zVal.Replace("'", "''")

                ' Each insert runs before the next row is checked, so a value repeated in dt is
                ' added only once, and values already mapped are left alone.
                If Sw.Dcount("*", "tblActMap", "Their='" & zVal & "'") = 0 Then
                    ' With a template loaded, its stored ACT2 for this value becomes the Our side.
                    ' A zero result is treated as no stored mapping, and Our is left unset.
                    If LoadTempID <> 0 Then
                        Dim dAct2 As Long = Sw.cIntX(Sw.ExecSqlScalar("Select ACT2 from tblTransImportTempD where lnkID=" & LoadTempID & " and ACT1='" & zVal & "'"))
                        If dAct2 <> 0 Then
                            sSql = "Insert into tblActMap (Their,Our) values ('" & zVal & "'," & dAct2 & ")"
                        Else
                            sSql = "Insert into tblActMap (Their) values ('" & zVal & "')"
                        End If
                    Else
                        sSql = "Insert into tblActMap (Their) values ('" & zVal & "')"
                    End If

                    Sw.ExecSql(sSql)
                End If

            Next dr

            ' The dialog opens only after every row is processed. An exception part-way stops the
            ' loop and skips the dialog.
            fActMap.ShowDialog()

        Catch ex As Exception
            Sw.SwMsgE("Error Occured!" & vbCrLf & ex.Message)
        End Try

    End Sub
    Private Sub cmbAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAction.SelectedIndexChanged
        ' The map button stays disabled until an action column has been chosen.
        bActionMap.Enabled = True
    End Sub


    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        If DataGridView1.RowCount > 0 Then DataGridView1.SelectAll()
    End Sub

    Private Sub cFirst_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cFirst.EditValueChanged
        ' Re-runs ImportData on the current path whenever the first-line setting changes, so dt is
        ' rebuilt with it. Nothing happens while no path is set.
        If Not Location.Text.Equals("") Then ImportData(Location.Text)
    End Sub

    ''' <summary>
    ''' Saves the current mapping settings under a name, then stores a copy of the whole action map
    ''' as that template's detail rows.
    ''' </summary>
    Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click
        Try
            Dim xName As Object
            ' Keeps asking until the name is non-empty, at most 50 characters and either new or
            ' approved for overwrite. Each rejection offers a retry or leaves without saving.
            ' Cancel on InputBox returns an empty string, so it is handled like an empty name.
            Do
                xName = InputBox("Please type a template name", xAppTitle)
                If xName Is Nothing Then
                    If XtraMessageBox.Show("Null value can't be done!Retry?", xAppTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then
                        Exit Sub
                    End If
                ElseIf xName.ToString.Equals("") Then
                    If XtraMessageBox.Show("Null value can't be done!Retry?", xAppTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then
                        Exit Sub
                    End If
                ElseIf xName.ToString.Length > 50 Then
                    If XtraMessageBox.Show("Maxiumum length is 50!Retry?", xAppTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.No Then
                        Exit Sub
                    End If
                ElseIf Sw.Dcount("*", "TblTransImportTemp", "[Name]='" & xName.ToString.Replace("'", "") & "'") > 0 Then
                    Select Case XtraMessageBox.Show("Name exists!Override?", xAppTitle, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                        Case Windows.Forms.DialogResult.Yes
                            ' On Yes the old header row and its detail rows are removed, and the new
                            ' one is inserted below under the same name.
                            DeleteTemplateDetails(xName.ToString.Replace("'", ""))
                            Sw.ExecSql("Delete from TblTransImportTemp where [Name]='" & xName.ToString.Replace("'", "") & "'")
                            Exit Do
                        ' Answering No to overwrite prompts for a different name.
                        Case Windows.Forms.DialogResult.No
                            'Döngü baştan başlar
                        Case Windows.Forms.DialogResult.Cancel
                            Exit Sub
                        Case Else
                            Exit Do
                    End Select
                Else
                    Exit Do
                End If
            Loop
            ''Üst kısımdaki değişkenler kişilere göre değişebilir.Bunun için panelin hep standart durması sağlanmalı.
            Dim sSql As String = "INSERT INTO TblTransImportTemp(Name,FirstLine,Skiplines,DateOrder,DateFormat,DateSeparator,YearFormat," & _
            "MAction,MStatus,MStatusFill,MLot,MLotFill,MDate,MSymbol,MDescription,MQuantity," & _
            "MPrice,MCommission,MAccruedInterest, MOtherFee, MTaxWithheld, MCurrency, MCurrencyfill,MNote,MXRate,MAmount) " & _
             "Values "
            ' Values must follow the column list above in order. Mapping columns store combo
            ' indexes, which are -1 for an unselected combo.
            sSql &= " ('" & xName.ToString.Replace("'", "") & "',"
            If cFirst.Checked Then
                sSql &= "1,"
            Else
                sSql &= "0,"
            End If
            Dim nSkip As Integer = 0
            ' Val reads the leading number, so "3x" gives 3, and an empty box leaves 0.
            If Not tLines.Text = "" Then nSkip = Val(tLines.Text)

            ' YearFormat keeps only the first character of the combo text, so "4 Digit" stores 4.
            ' An empty text makes Substring throw, which the handler at the end reports.
            sSql &= nSkip & ",'" & cmbDateOrder.Text.Replace("'", "''") & "','" & cmbDateFormat.Text.Replace("'", "''") & "','" & cmbDateSeparator.Text.Replace("'", "''") & "'," & cmbYearFormat.Text.Substring(0, 1) & "," & cmbAction.SelectedIndex & "," & cmbStatus.SelectedIndex & ",'" & _
            cmbStatusFill.Text.Replace("'", "''") & "'," & cmbLot.SelectedIndex & ",'" & cmbLotFill.Text.Replace("'", "''") & "'," & cmbDate.SelectedIndex & "," & cmbSymbol.SelectedIndex & ","
            ' MCommission takes cmbFee's index and MAccruedInterest takes cmbInterest's index,
            ' matching the column order above. The trailing SELECT makes the batch return the
            ' highest ID, which is taken as the new template's ID.
            sSql &= cmbDescription.SelectedIndex & "," & cmbQuantity.SelectedIndex & "," & cmbPrice.SelectedIndex & "," & cmbFee.SelectedIndex & "," & cmbInterest.SelectedIndex & "," & cmbOtherFee.SelectedIndex & "," & cmbTax.SelectedIndex & "," & cmbCurrency.SelectedIndex & ",'" & cmbCurrencyFill.Text.Replace("'", "''") & "'," & cmbNote.SelectedIndex & "," & cmbXRate.SelectedIndex & "," & cmbAmount.SelectedIndex & ");Select max(ID) from TblTransImportTemp"

            Dim nLink As Long = Sw.cIntX(Sw.ExecSqlScalar(sSql))

            ' Copies every current tblActMap row, not only those from this file, so the template
            ' keeps a snapshot of the map as it is at save time.
            sSql = "Insert into tblTransImportTempD (lnkID,ACT1,ACT2) Select " & nLink & ",Their,Our from tblActMap"
            Sw.ExecSql(sSql)

            ' The lookup's columns are cleared and it is refilled by name, so the saved template
            ' shows up in the list.
            Me.cmbTemplate.Properties.Columns.Clear()
            Sw.SwFillLookup(cmbTemplate, "Select ID,Name from tblTransImportTemp order by Name", "ID", "Name", False, "")
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub


End Class
