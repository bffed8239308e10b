' A dialog that adds or edits one row of tblSecurityAlert for the record given by pSID. The caller
' sets pID, pSID and pNR before the form loads. Load fills the XAction list from tblAlertType.
' When editing, Load also copies the stored row from vSecurityAlert into the editors. OK turns the
' field label back into its column name and the action text into its ATID, then inserts a row when
' pNR is true or updates the row keyed by pID otherwise.
Imports QUAMENO.Sw
Public Class fSecurityAlert
#Region "Variables"
    ''' <summary>
    ''' AlertID of the edited row, used both in the Load query and in the update's WHERE clause.
    ''' </summary>
    Private xID As Long
    Private xSID As Long
    ''' <summary>
    ''' True means a new alert: OK inserts, and Load skips reading an existing row.
    ''' </summary>
    Private xNR As Boolean
    Private vFormLoaded As Boolean = False
#End Region
#Region "Properties"
    ''' <summary>
    ''' Load reads these values, so they must be set before the form is shown.
    ''' </summary>
    Public WriteOnly Property pID() As Long
        Set(ByVal Value As Long)
            xID = Value
        End Set
    End Property
    Public WriteOnly Property pSID() As Long
        Set(ByVal Value As Long)
            xSID = Value
        End Set
    End Property
    Public WriteOnly Property pNR() As Boolean
        Set(ByVal Value As Boolean)
            xNR = Value
        End Set
    End Property
#End Region

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim vSql As String
        Try
            ' A blank field stops the save before any SQL is built.
            If XField.Text.Equals("") Then
                SwMsgE("Please Select Field!")
                Exit Sub
            End If
            If xNR Then
                ' Commas in the value become periods so the number reads as a SQL literal whatever
                ' the culture, e.g. "12,5" becomes 12.5.
                vSql = "Insert into tblSecurityAlert (lnkSID,XField,XOp,XValue,XAction) values (" & xSID & ",'" & FieldConverter(XField.Text, 2) & "','" & XOp.Text & "'," & XValue.EditValue.ToString.Replace(",", ".") & "," & ATID() & ")"
            Else
                vSql = "Update tblSecurityAlert  set lnkSID=" & xSID & ",XField='" & FieldConverter(XField.Text, 2) & "',XOp='" & XOp.Text & "',XValue=" & XValue.EditValue.ToString.Replace(",", ".") & ",XAction=" & ATID() & " where AlertID=" & xID
            End If
            ' The form closes only if ExecSql returns without throwing; otherwise the catch
            ' reports the error and the dialog stays open.
            ExecSql(vSql)
            Me.Close()
        Catch ex As Exception
            SwHata(ex)
        End Try
    End Sub

    Private Sub fSecurityAlert_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim vDT As DataTable
        Dim vDR As DataRow
        Try
            GetData()
            ' Editing needs both a nonzero id and pNR false; a new alert keeps the defaults set by
            ' GetData.
            If xID <> 0 And Not xNR Then
                vDT = ExecSqlDT("SELECT * FROM vSecurityAlert WHERE AlertID=" & xID)
                If vDT IsNot Nothing Then
                    If vDT.Rows.Count > 0 Then
                        vDR = vDT.Rows(0)
                        ' Columns are read by position (2 field, 3 operator, 4 value, 5 action),
                        ' so this depends on the column order of vSecurityAlert; e.g. a stored
                        ' "MS_High" is shown as "MStk.High".
                        XField.Text = FieldConverter(vDR.Item(2), 1)
                        XOp.Text = vDR.Item(3)
                        XValue.EditValue = vDR.Item(4)
                        XAction.Text = vDR.Item(5)
                        vDR = Nothing
                    End If
                End If
            End If
        Catch ex As Exception
            SwHata(ex)
        End Try
    End Sub


    Private Sub GetData()
        Dim vDT As DataTable
        Dim vDR As DataRow
        ' Items are added in ATID order, and the default action text is set after the list is
        ' filled.
        vDT = ExecSqlDT("SELECT AlertType FROM tblAlertType order by ATID")
        For Each vDR In vDT.Rows
            XAction.Properties.Items.Add(vDR.Item(0))
        Next
        XAction.Text = "PopUp to Top"
    End Sub

    Private Function ATID() As Long
        Try
            ' Single quotes are doubled so the action text fits inside the criteria literal; any
            ' lookup or conversion failure returns 0, which is then saved as XAction.
            Return CLng(Dlookup("ATID", "tblAlertType", "AlertType='" & XAction.Text.Replace("'", "''") & "'"))
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Selecting all on entry lets typing replace the whole number; the empty catch makes a
    ''' non-SpinEdit sender a no-op.
    ''' </summary>
    Private Sub PriceFactor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XValue.Enter
        Try
            Dim s As DevExpress.XtraEditors.SpinEdit = CType(sender, DevExpress.XtraEditors.SpinEdit)
            s.SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PriceFactor_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles XValue.MouseUp
        Try
            Dim s As DevExpress.XtraEditors.SpinEdit = CType(sender, DevExpress.XtraEditors.SpinEdit)
            ' A click that leaves no selection selects everything again, but a drag-made selection
            ' is kept.
            If String.IsNullOrEmpty(s.SelectedText) Then
                s.SelectAll()
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Tip 1 maps a stored column name to its display label; any other Tip maps a label back to its
    ''' column. Unknown input in either direction yields "Price". The function has no As clause, so
    ''' the result is typed Object.
    ''' </summary>
    Private Function FieldConverter(ByVal Field As String, ByVal Tip As Byte)
        Try
            Dim vReturn As String = ""
            If Tip = 1 Then
                Select Case Field
                    Case "Price"
                        vReturn = "Price"
                    Case "MS_High"
                        vReturn = "MStk.High"
                    Case "MS_Low"
                        vReturn = "MStk.Low"
                    Case "MS_Volume"
                        vReturn = "MStk.Volume"
                    Case "Y_Change"
                        vReturn = "Yh.Change"
                    Case "Y_ChangeP"
                        vReturn = "Yh.% Change"
                    Case "Y_Bid"
                        vReturn = "Yh.Bid"
                    Case "Y_Ask"
                        vReturn = "Yh.Ask"
                    Case "Y_TodaysHigh"
                        vReturn = "Yh.High"
                    Case "Y_TodaysLow"
                        vReturn = "Yh.Low"
                    Case "Y_Volume"
                        vReturn = "Yh.Volume"
                    Case "Y_AvgVolume"
                        vReturn = "Yh.Avg. Vol"
                    Case "Y_PERatio"
                        vReturn = "Yh.P/E Ration"
                    Case "Y_OpenInterest"
                        vReturn = "Yh.Open Int."
                    Case Else
                        vReturn = "Price"
                End Select
            Else
                ' The cases here must mirror the Tip 1 table exactly, e.g. "Yh.P/E Ration" matches
                ' only that spelling, or a label saved from the editor will fall back to "Price".
                Select Case Field
                    Case "Price"
                        vReturn = "Price"
                    Case "MStk.High"
                        vReturn = "MS_High"
                    Case "MStk.Low"
                        vReturn = "MS_Low"
                    Case "MStk.Volume"
                        vReturn = "MS_Volume"
                    Case "Yh.Change"
                        vReturn = "Y_Change"
                    Case "Yh.% Change"
                        vReturn = "Y_ChangeP"
                    Case "Yh.Bid"
                        vReturn = "Y_Bid"
                    Case "Yh.Ask"
                        vReturn = "Y_Ask"
                    Case "Yh.High"
                        vReturn = "Y_TodaysHigh"
                    Case "Yh.Low"
                        vReturn = "Y_TodaysLow"
                    Case "Yh.Volume"
                        vReturn = "Y_Volume"
                    Case "Yh.Avg. Vol"
                        vReturn = "Y_AvgVolume"
                    Case "Yh.P/E Ration"
                        vReturn = "Y_PERatio"
                    Case "Yh.Open Int."
                        vReturn = "Y_OpenInterest"
                    Case Else
                        vReturn = "Price"
                End Select
            End If
            Return vReturn
        Catch ex As Exception
            Return "Price"
        End Try
    End Function
End Class
