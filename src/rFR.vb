''' <summary>
''' Before printing, copies each summary value from the fRep form's text boxes into this report's
''' boxes with the same names, so the printed figures match what fRep shows. Any exception during
''' the copy is caught and ignored, and printing carries on.
''' </summary>
Public Class rFR
    ''' <summary>
    ''' Values are read again on every BeforePrint, so each print shows fRep's text at that moment.
    ''' </summary>
    Private Sub rFR_BeforePrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeforePrint
        Try
            ' If fRep is not loaded, nothing is copied and the boxes keep their current text.
            If isLoaded("fRep") Then
                tUCG.Text = fRep.tUCG.Text

                tCapGain.Text = fRep.tCapGain.Text
                tDividend.Text = fRep.tDividend.Text
                tEB.Text = fRep.tEB.Text
                tCBA.Text = fRep.tCBA.Text
                tEndBalance.Text = fRep.tEndBalance.Text
                tExpenseST.Text = fRep.tExpenseST.Text
                tExpense.Text = fRep.tExpense.Text
                tFee.Text = fRep.tFee.Text
                tInterest.Text = fRep.tInterest.Text
                tOBal.Text = fRep.tOBal.Text
                tOtherIncome.Text = fRep.tOtherIncome.Text
                tPPUCG.Text = fRep.tPPUCG.Text
                tTF.Text = fRep.tTF.Text
                tTotIncome.Text = fRep.tTotIncome.Text
                tTaxes.Text = fRep.tTaxes.Text
                tTotExp.Text = fRep.tTotExp.Text

                tProf1.Text = fRep.tProf1.Text
                tProf1P.Text = fRep.tProf1P.Text
                tProf2.Text = fRep.tProf2.Text
                tProf2P.Text = fRep.tProf2P.Text

                tTradComm.Text = fRep.tTradComm.Text
                tTradOF.Text = fRep.tTradOF.Text
            End If

        Catch ex As Exception
        End Try
    End Sub
End Class
