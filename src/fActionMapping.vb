''' <summary>
''' Lets the user pick a value in each lookup control and writes the picks into the shared
''' fImportTransactions.hActionMappings table, keyed by control name. OK rebuilds that table from
''' scratch and then closes the form. Cancel closes it without touching the table. On load, the two
''' buttons are placed relative to the form's height.
''' </summary>
Public Class fActionMapping

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim sSQL As String = ""
        Try
            Dim value As String
            Dim ctrl As Control
            ' Clearing first means a lookup left empty loses any mapping it had before.
            fImportTransactions.hActionMappings.Clear()
            For Each ctrl In Me.Controls
                If TypeOf (ctrl) Is SwLookUpEditControl Then
                    value = CStr(CType(ctrl, SwLookUpEditControl).EditValue)
                    If Not value Is Nothing Then
                        ' Remove then Add keeps one entry per control name, holding the latest
                        ' value.
                        If fImportTransactions.hActionMappings.Contains(ctrl.Name) Then
                            fImportTransactions.hActionMappings.Remove(ctrl.Name)
                            fImportTransactions.hActionMappings.Add(ctrl.Name, value)
                        Else
                            fImportTransactions.hActionMappings.Add(ctrl.Name, value)
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            Sw.SwHata(ex)
        Finally
            ' The form closes even after an error is reported, and entries added before the error
            ' stay in the table.
            Me.Close()
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub fActionMapping_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' At height 290 the buttons sit at 228, which is 62 above the bottom; any other height
        ' puts them 60 above it, so a height of 400 gives 340.
        If Me.Height = 290 Then
            btnOK.Top = 228
            btnCancel.Top = 228
        Else
            btnOK.Top = Me.Height - 60
            btnCancel.Top = Me.Height - 60
        End If
    End Sub
End Class
