' Loads a saved import template's settings into the form's mapping controls, and deletes a
' template along with its detail rows before refilling the template lookup. It also refreshes the
' selected portfolio's balances and share counts, and computes a signed amount for each imported
' transaction from its action code. The amount calculation reads the security's PriceFactor from
' tblSecurity. The template's ID is kept in LoadTempID after a load. Two small handlers select the
' text of the tXRfill spin editor when it gets focus or is clicked.
Imports System.Data.SqlClient
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Data
Imports System.Math
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.IO

Partial Public Class fImportTransactions
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills every mapping control from the template named in cmbTemplate, but only after a source
    ''' file location has been entered. If no template has that name, Rows(0) throws and the
    ''' exception goes to the Catch block, so the controls are left unchanged.
    ''' </summary>
    Private Sub SimpleButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton4.Click
        Try
            If Location.Text.Equals("") Then
                Sw.SwMsgE("Please select source file!")
                Exit Sub
            End If
            Dim dt As DataTable = Sw.ExecSqlDT("SELECT FirstLine,Skiplines,DateOrder,DateFormat,DateSeparator,YearFormat,MAction,MStatus,MStatusFill,MLot,MLotFill,MDate,MSymbol,MDescription,MQuantity,MPrice,MCommission,MAccruedInterest, MOtherFee, MTaxWithheld, MCurrency, MCurrencyfill,MNote,MXRate,MAmount,ID FROM TblTransImportTemp where Name='" & cmbTemplate.Text.Replace("'", "''") & "'")
            Dim dr As DataRow = dt.Rows(0)
            ' Columns are read by position, so each index must match the order of the SELECT list
            ' above; adding or reordering columns means renumbering every dr(n).
            cFirst.Checked = dr(0)
            tLines.Text = dr(1)
            cmbDateOrder.EditValue = dr(2)
            cmbDateFormat.EditValue = dr(3)
            cmbDateSeparator.EditValue = dr(4)
            ' Only the stored value "2" selects "2 Digit"; any other value, including "4", falls
            ' back to "4 Digit".
            If dr(5) = "2" Then
                cmbYearFormat.Text = "2 Digit"
            Else
                cmbYearFormat.Text = "4 Digit"
            End If
            cmbAction.SelectedIndex = dr(6)
            cmbStatus.SelectedIndex = dr(7)
            cmbStatusFill.Text = dr(8)
            cmbLot.SelectedIndex = dr(9)
            cmbLotFill.Text = dr(10)
            cmbDate.SelectedIndex = dr(11)
            cmbSymbol.SelectedIndex = dr(12)
            cmbDescription.SelectedIndex = dr(13)
            cmbQuantity.SelectedIndex = dr(14)
            cmbPrice.SelectedIndex = dr(15)
            cmbFee.SelectedIndex = dr(16)
            cmbInterest.SelectedIndex = dr(17)
            cmbOtherFee.SelectedIndex = dr(18)
            cmbTax.SelectedIndex = dr(19)
            cmbCurrency.SelectedIndex = dr(20)
            cmbCurrencyFill.Text = dr(21)
            cmbNote.SelectedIndex = dr(22)
            cmbXRate.SelectedIndex = dr(23)
            cmbAmount.SelectedIndex = dr(24)
            ' Remembers which template row was loaded, so other code on the form can refer to it.
            LoadTempID = dr(25)
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the named template after three gates: the name is not empty, a row with that name
    ''' exists, and the user confirms. The dialog defaults to No (Button2), so pressing Enter
    ''' cancels.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            If cmbTemplate.Text.Equals("") Then
                Sw.SwMsgE("Selected template not found!")
                cmbTemplate.Focus()
                Exit Sub
            End If
            If Sw.Dcount("*", "TblTransImportTemp", "[Name]='" & cmbTemplate.Text.Replace("'", "") & "'") = 0 Then
                Sw.SwMsgE("Selected template not found!")
                cmbTemplate.Focus()
                Exit Sub
            End If
            If XtraMessageBox.Show("Confirm delete?", Business.xAppTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub

            ' Detail rows must be removed before the header row, because DeleteTemplateDetails
            ' finds them through a subquery on TblTransImportTemp by name; once the header is
            ' gone, that subquery matches nothing and the details would remain.
            DeleteTemplateDetails(cmbTemplate.Text.Replace("'", ""))
            Dim myStr As String = "Delete from TblTransImportTemp where [Name]='" & cmbTemplate.Text.Replace("'", "") & "'"
            Sw.ExecSql(myStr)
            ' The lookup's columns are cleared before it is refilled, so the list reflects the
            ' deletion.
            cmbTemplate.Properties.Columns.Clear()
            Sw.SwFillLookup(cmbTemplate, "Select ID,Name from tblTransImportTemp order by Name", "ID", "Name", False, "")
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub
    ''' <summary>Deletes the detail rows (action mapping) of the template stored under this name.</summary>
    Private Sub DeleteTemplateDetails(ByVal name As String)
        ' The name is passed as parameter @p0, and the subquery turns it into every template ID
        ' stored under that name.
        Using xCmd As SQLite.SQLiteCommand = Sw.SwCmd("Delete from tblTransImportTempD where lnkID in (Select ID from TblTransImportTemp where [Name]=@p0)", name)
            xCmd.ExecuteNonQuery()
        End Using
    End Sub
    Private Sub CalculateBalances()
        Try
            If Sw.cIntX(cmbPortfolio.EditValue) = 0 Then Exit Sub
            ' Balances are recalculated first, then share counts. Any error is reported to the
            ' user, so a failed refresh is not mistaken for current figures.
            fTransaction.CalculateBalances(cmbPortfolio.EditValue, 0, False)
            fTransaction.CalculateShares(cmbPortfolio.EditValue, 0)
        Catch ex As Exception
            Sw.SwHata(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the signed amount for one transaction row, chosen by action code. Formula cases
    ''' combine A*B*PriceFactor with C, D and F. Other cases pass ColAmount through, and some of
    ''' those force it negative. Action codes not listed return 0. Any exception, including a failed
    ''' PriceFactor lookup, returns ColAmount unchanged.
    ''' </summary>
    Private Function Calculation(ByVal SID As Long, ByVal xAction As Long, ByVal A As Double, ByVal B As Double, ByVal C As Double, ByVal D As Double, ByVal E As Double, ByVal F As Double, ByVal ColAmount As Double) As Double
        Dim PriceFactor As Double
        Try
            ' PriceFactor scales the A*B product. For example, with A=10, B=5 and PriceFactor=1,
            ' the product is 50.
            PriceFactor = Sw.cDecX(Sw.ExecSqlScalar("Select PriceFactor from tblSecurity where SID=" & SID))
            Select Case xAction
                Case 1
                    ' With A=10, B=5, PriceFactor=1, C=2, D=1 and F=0.5, this gives -50-2-1-0.5 =
                    ' -53.5. Cases 7, 10 and 23 use the same formula.
                    Return -(A * B * PriceFactor) - C - D - F
                Case 2
                    ' Using the same numbers, this gives 50-2+1-0.5 = 48.5. Cases 5, 8, 9 and 22
                    ' share this formula, and case 6 returns its negation.
                    Return A * B * PriceFactor - C + D - F
                Case 3
                    ' An SID of 0 means there is no security to price, so the amount column is
                    ' used as it stands.
                    If SID = 0 Then
                        Return ColAmount
                    Else
                        Return A * B * PriceFactor - C - F
                    End If
                Case 4
                    If SID = 0 Then
                        ' Only positive amounts are flipped, so 120 becomes -120 while -120 stays
                        ' -120. The result is never positive.
                        If ColAmount > 0 Then ColAmount *= -1
                        Return ColAmount
                    Else
                        Return -1 * (A * B * PriceFactor - C - F)
                    End If
                Case 5
                    Return A * B * PriceFactor - C + D - F
                Case 6
                    Return -(A * B * PriceFactor - C + D - F)
                Case 7
                    Return -(A * B * PriceFactor) - C - D - F
                Case 8
                    Return A * B * PriceFactor - C + D - F
                Case 9
                    Return A * B * PriceFactor - C + D - F
                Case 10
                    Return -(A * B * PriceFactor) - C - D - F
                Case 11
                    Return ColAmount
                Case 12
                    If ColAmount > 0 Then ColAmount *= -1
                    Return ColAmount
                Case 13
                    Return A * B * PriceFactor - C - F
                Case 14
                    Return ColAmount
                Case 15
                    Return ColAmount
                Case 16
                    Return ColAmount
                Case 17
                    If ColAmount > 0 Then ColAmount *= -1
                    Return ColAmount
                Case 18
                    Return A * B * PriceFactor - C - F
                Case 19
                    Return ColAmount
                Case 20
                    ' Cases 20 and 21 ignore A, B and D; for example, C=2 and F=0.5 give -2.5.
                    Return -(C + F)
                Case 21
                    Return -(C + F)
                Case 22
                    Return A * B * PriceFactor - C + D - F
                Case 23
                    Return -(A * B * PriceFactor) - C - D - F
                Case 24
                    Return ColAmount
                Case 25
                    If ColAmount > 0 Then ColAmount *= -1
                    Return ColAmount
                Case 26
                    If ColAmount > 0 Then ColAmount *= -1
                    Return ColAmount
                Case 27
                    If ColAmount > 0 Then ColAmount *= -1
                    Return ColAmount
                Case 28
                    If ColAmount > 0 Then ColAmount *= -1
                    Return ColAmount
                Case 40
                    If ColAmount > 0 Then ColAmount *= -1
                    Return ColAmount
                Case 42
                    If ColAmount > 0 Then ColAmount *= -1
                    Return ColAmount
                Case 43
                    Return ColAmount
                Case 44
                    Return ColAmount
                Case 45
                    Return ColAmount
                Case 46
                    If ColAmount > 0 Then ColAmount *= -1
                    Return ColAmount
                Case 47
                    If ColAmount > 0 Then ColAmount *= -1
                    Return ColAmount
            End Select
            Return 0
        Catch ex As Exception
            Return ColAmount
        End Try

    End Function
    ''' <summary>
    ''' Although named for PriceFactor, this handles tXRfill. Selecting all text on entry means
    ''' typing replaces the whole value instead of inserting into it.
    ''' </summary>
    Private Sub PriceFactor_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tXRfill.Enter
        Try
            Dim SM As SpinEdit = CType(sender, SpinEdit)
            SM.SelectAll()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PriceFactor_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tXRfill.MouseUp
        Try
            Dim SM As SpinEdit = CType(sender, SpinEdit)
            ' A click that leaves no selection gets the full text selected again, while a
            ' selection made by dragging is kept.
            If String.IsNullOrEmpty(SM.SelectedText) Then
                SM.SelectAll()
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
