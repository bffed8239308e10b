<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rFR
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.tTradOF = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel45 = New DevExpress.XtraReports.UI.XRLabel
        Me.tTradComm = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel43 = New DevExpress.XtraReports.UI.XRLabel
        Me.tProf2P = New DevExpress.XtraReports.UI.XRLabel
        Me.tProf2 = New DevExpress.XtraReports.UI.XRLabel
        Me.tProf1P = New DevExpress.XtraReports.UI.XRLabel
        Me.tProf1 = New DevExpress.XtraReports.UI.XRLabel
        Me.tEndBalance = New DevExpress.XtraReports.UI.XRLabel
        Me.tTotExp = New DevExpress.XtraReports.UI.XRLabel
        Me.tTaxes = New DevExpress.XtraReports.UI.XRLabel
        Me.tExpenseST = New DevExpress.XtraReports.UI.XRLabel
        Me.tFee = New DevExpress.XtraReports.UI.XRLabel
        Me.tExpense = New DevExpress.XtraReports.UI.XRLabel
        Me.tTotIncome = New DevExpress.XtraReports.UI.XRLabel
        Me.tOtherIncome = New DevExpress.XtraReports.UI.XRLabel
        Me.tCapGain = New DevExpress.XtraReports.UI.XRLabel
        Me.tInterest = New DevExpress.XtraReports.UI.XRLabel
        Me.tDividend = New DevExpress.XtraReports.UI.XRLabel
        Me.tEB = New DevExpress.XtraReports.UI.XRLabel
        Me.tTF = New DevExpress.XtraReports.UI.XRLabel
        Me.tPPUCG = New DevExpress.XtraReports.UI.XRLabel
        Me.tOBal = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel23 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel22 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel21 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel20 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel19 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel18 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel17 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel24 = New DevExpress.XtraReports.UI.XRLabel
        Me.tCBA = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel25 = New DevExpress.XtraReports.UI.XRLabel
        Me.tUCG = New DevExpress.XtraReports.UI.XRLabel
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.tUCG, Me.XrLabel25, Me.tCBA, Me.XrLabel24, Me.tTradOF, Me.XrLabel45, Me.tTradComm, Me.XrLabel43, Me.tProf2P, Me.tProf2, Me.tProf1P, Me.tProf1, Me.tEndBalance, Me.tTotExp, Me.tTaxes, Me.tExpenseST, Me.tFee, Me.tExpense, Me.tTotIncome, Me.tOtherIncome, Me.tCapGain, Me.tInterest, Me.tDividend, Me.tEB, Me.tTF, Me.tPPUCG, Me.tOBal, Me.XrLabel23, Me.XrLabel22, Me.XrLabel21, Me.XrLabel20, Me.XrLabel19, Me.XrLabel18, Me.XrLabel17, Me.XrLabel16, Me.XrLabel15, Me.XrLabel14, Me.XrLabel13, Me.XrLabel12, Me.XrLabel11, Me.XrLabel10, Me.XrLabel9, Me.XrLabel8, Me.XrLabel7, Me.XrLabel6, Me.XrLabel5, Me.XrLabel4, Me.XrLabel3})
        Me.Detail.HeightF = 617.0!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'tTradOF
        '
        Me.tTradOF.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.tTradOF.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.tTradOF.LocationFloat = New DevExpress.Utils.PointFloat(430.2083!, 574.1249!)
        Me.tTradOF.Name = "tTradOF"
        Me.tTradOF.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.tTradOF.SizeF = New System.Drawing.SizeF(231.25!, 27.1666!)
        Me.tTradOF.StylePriority.UseBorders = False
        Me.tTradOF.StylePriority.UseFont = False
        Me.tTradOF.StylePriority.UseTextAlignment = False
        Me.tTradOF.Text = "0,00"
        Me.tTradOF.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel45
        '
        Me.XrLabel45.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.XrLabel45.LocationFloat = New DevExpress.Utils.PointFloat(145.8334!, 574.1249!)
        Me.XrLabel45.Name = "XrLabel45"
        Me.XrLabel45.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel45.SizeF = New System.Drawing.SizeF(247.9167!, 27.16666!)
        Me.XrLabel45.StylePriority.UseFont = False
        Me.XrLabel45.StylePriority.UseTextAlignment = False
        Me.XrLabel45.Text = "Trading Other Fees"
        Me.XrLabel45.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'tTradComm
        '
        Me.tTradComm.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.tTradComm.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.tTradComm.LocationFloat = New DevExpress.Utils.PointFloat(430.2083!, 546.9583!)
        Me.tTradComm.Name = "tTradComm"
        Me.tTradComm.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.tTradComm.SizeF = New System.Drawing.SizeF(231.25!, 27.1666!)
        Me.tTradComm.StylePriority.UseBorders = False
        Me.tTradComm.StylePriority.UseFont = False
        Me.tTradComm.StylePriority.UseTextAlignment = False
        Me.tTradComm.Text = "0,00"
        Me.tTradComm.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel43
        '
        Me.XrLabel43.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.XrLabel43.LocationFloat = New DevExpress.Utils.PointFloat(145.8334!, 546.9583!)
        Me.XrLabel43.Name = "XrLabel43"
        Me.XrLabel43.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel43.SizeF = New System.Drawing.SizeF(247.9167!, 27.16666!)
        Me.XrLabel43.StylePriority.UseFont = False
        Me.XrLabel43.StylePriority.UseTextAlignment = False
        Me.XrLabel43.Text = "Trading Commissions"
        Me.XrLabel43.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'tProf2P
        '
        Me.tProf2P.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.tProf2P.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.tProf2P.ForeColor = System.Drawing.Color.Red
        Me.tProf2P.LocationFloat = New DevExpress.Utils.PointFloat(551.0417!, 476.7916!)
        Me.tProf2P.Name = "tProf2P"
        Me.tProf2P.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.tProf2P.SizeF = New System.Drawing.SizeF(110.4167!, 27.16666!)
        Me.tProf2P.StylePriority.UseBorders = False
        Me.tProf2P.StylePriority.UseFont = False
        Me.tProf2P.StylePriority.UseForeColor = False
        Me.tProf2P.StylePriority.UseTextAlignment = False
        Me.tProf2P.Text = "0,00"
        Me.tProf2P.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'tProf2
        '
        Me.tProf2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.tProf2.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.tProf2.ForeColor = System.Drawing.Color.Red
        Me.tProf2.LocationFloat = New DevExpress.Utils.PointFloat(430.2083!, 476.7916!)
        Me.tProf2.Name = "tProf2"
        Me.tProf2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.tProf2.SizeF = New System.Drawing.SizeF(110.4167!, 27.16666!)
        Me.tProf2.StylePriority.UseBorders = False
        Me.tProf2.StylePriority.UseFont = False
        Me.tProf2.StylePriority.UseForeColor = False
        Me.tProf2.StylePriority.UseTextAlignment = False
        Me.tProf2.Text = "0,00"
        Me.tProf2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'tProf1P
        '
        Me.tProf1P.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.tProf1P.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.tProf1P.LocationFloat = New DevExpress.Utils.PointFloat(551.0417!, 422.4584!)
        Me.tProf1P.Name = "tProf1P"
        Me.tProf1P.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.tProf1P.SizeF = New System.Drawing.SizeF(110.4167!, 27.16666!)
        Me.tProf1P.StylePriority.UseBorders = False
        Me.tProf1P.StylePriority.UseFont = False
        Me.tProf1P.StylePriority.UseTextAlignment = False
        Me.tProf1P.Text = "0,00"
        Me.tProf1P.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'tProf1
        '
        Me.tProf1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.tProf1.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.tProf1.LocationFloat = New DevExpress.Utils.PointFloat(430.2083!, 422.4584!)
        Me.tProf1.Name = "tProf1"
        Me.tProf1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.tProf1.SizeF = New System.Drawing.SizeF(110.4167!, 27.16666!)
        Me.tProf1.StylePriority.UseBorders = False
        Me.tProf1.StylePriority.UseFont = False
        Me.tProf1.StylePriority.UseTextAlignment = False
        Me.tProf1.Text = "0,00"
        Me.tProf1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'tEndBalance
        '
        Me.tEndBalance.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.tEndBalance.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.tEndBalance.LocationFloat = New DevExpress.Utils.PointFloat(283.3334!, 503.9584!)
        Me.tEndBalance.Name = "tEndBalance"
        Me.tEndBalance.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.tEndBalance.SizeF = New System.Drawing.SizeF(110.4167!, 27.16666!)
        Me.tEndBalance.StylePriority.UseBorders = False
        Me.tEndBalance.StylePriority.UseFont = False
        Me.tEndBalance.StylePriority.UseTextAlignment = False
        Me.tEndBalance.Text = "0,00"
        Me.tEndBalance.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'tTotExp
        '
        Me.tTotExp.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.tTotExp.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.tTotExp.LocationFloat = New DevExpress.Utils.PointFloat(283.3334!, 476.7916!)
        Me.tTotExp.Name = "tTotExp"
        Me.tTotExp.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.tTotExp.SizeF = New System.Drawing.SizeF(110.4167!, 27.16666!)
        Me.tTotExp.StylePriority.UseBorders = False
        Me.tTotExp.StylePriority.UseFont = False
        Me.tTotExp.StylePriority.UseTextAlignment = False
        Me.tTotExp.Text = "0,00"
        Me.tTotExp.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'tTaxes
        '
        Me.tTaxes.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.tTaxes.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.tTaxes.LocationFloat = New DevExpress.Utils.PointFloat(283.3334!, 449.625!)
        Me.tTaxes.Name = "tTaxes"
        Me.tTaxes.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.tTaxes.SizeF = New System.Drawing.SizeF(110.4167!, 27.16666!)
        Me.tTaxes.StylePriority.UseBorders = False
        Me.tTaxes.StylePriority.UseFont = False
        Me.tTaxes.StylePriority.UseTextAlignment = False
        Me.tTaxes.Text = "0,00"
        Me.tTaxes.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'tExpenseST
        '
        Me.tExpenseST.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.tExpenseST.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.tExpenseST.LocationFloat = New DevExpress.Utils.PointFloat(283.3334!, 422.4584!)
        Me.tExpenseST.Name = "tExpenseST"
        Me.tExpenseST.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.tExpenseST.SizeF = New System.Drawing.SizeF(110.4167!, 27.16666!)
        Me.tExpenseST.StylePriority.UseBorders = False
        Me.tExpenseST.StylePriority.UseFont = False
        Me.tExpenseST.StylePriority.UseTextAlignment = False
        Me.tExpenseST.Text = "0,00"
        Me.tExpenseST.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'tFee
        '
        Me.tFee.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.tFee.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.tFee.LocationFloat = New DevExpress.Utils.PointFloat(283.3334!, 367.1667!)
        Me.tFee.Name = "tFee"
        Me.tFee.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.tFee.SizeF = New System.Drawing.SizeF(110.4167!, 27.16666!)
        Me.tFee.StylePriority.UseBorders = False
        Me.tFee.StylePriority.UseFont = False
        Me.tFee.StylePriority.UseTextAlignment = False
        Me.tFee.Text = "0,00"
        Me.tFee.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'tExpense
        '
        Me.tExpense.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.tExpense.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.tExpense.LocationFloat = New DevExpress.Utils.PointFloat(283.3334!, 340.0!)
        Me.tExpense.Name = "tExpense"
        Me.tExpense.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.tExpense.SizeF = New System.Drawing.SizeF(110.4167!, 27.16666!)
        Me.tExpense.StylePriority.UseBorders = False
        Me.tExpense.StylePriority.UseFont = False
        Me.tExpense.StylePriority.UseTextAlignment = False
        Me.tExpense.Text = "0,00"
        Me.tExpense.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'tTotIncome
        '
        Me.tTotIncome.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.tTotIncome.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.tTotIncome.LocationFloat = New DevExpress.Utils.PointFloat(283.3334!, 312.8333!)
        Me.tTotIncome.Name = "tTotIncome"
        Me.tTotIncome.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.tTotIncome.SizeF = New System.Drawing.SizeF(110.4167!, 27.16666!)
        Me.tTotIncome.StylePriority.UseBorders = False
        Me.tTotIncome.StylePriority.UseFont = False
        Me.tTotIncome.StylePriority.UseTextAlignment = False
        Me.tTotIncome.Text = "0,00"
        Me.tTotIncome.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'tOtherIncome
        '
        Me.tOtherIncome.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.tOtherIncome.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.tOtherIncome.LocationFloat = New DevExpress.Utils.PointFloat(283.3334!, 285.6667!)
        Me.tOtherIncome.Name = "tOtherIncome"
        Me.tOtherIncome.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.tOtherIncome.SizeF = New System.Drawing.SizeF(110.4167!, 27.16666!)
        Me.tOtherIncome.StylePriority.UseBorders = False
        Me.tOtherIncome.StylePriority.UseFont = False
        Me.tOtherIncome.StylePriority.UseTextAlignment = False
        Me.tOtherIncome.Text = "0,00"
        Me.tOtherIncome.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'tCapGain
        '
        Me.tCapGain.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.tCapGain.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.tCapGain.LocationFloat = New DevExpress.Utils.PointFloat(283.3334!, 258.5001!)
        Me.tCapGain.Name = "tCapGain"
        Me.tCapGain.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.tCapGain.SizeF = New System.Drawing.SizeF(110.4167!, 27.16666!)
        Me.tCapGain.StylePriority.UseBorders = False
        Me.tCapGain.StylePriority.UseFont = False
        Me.tCapGain.StylePriority.UseTextAlignment = False
        Me.tCapGain.Text = "0,00"
        Me.tCapGain.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'tInterest
        '
        Me.tInterest.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.tInterest.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.tInterest.LocationFloat = New DevExpress.Utils.PointFloat(283.3333!, 204.1667!)
        Me.tInterest.Name = "tInterest"
        Me.tInterest.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.tInterest.SizeF = New System.Drawing.SizeF(110.4167!, 27.16666!)
        Me.tInterest.StylePriority.UseBorders = False
        Me.tInterest.StylePriority.UseFont = False
        Me.tInterest.StylePriority.UseTextAlignment = False
        Me.tInterest.Text = "0,00"
        Me.tInterest.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'tDividend
        '
        Me.tDividend.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.tDividend.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.tDividend.LocationFloat = New DevExpress.Utils.PointFloat(283.3333!, 177.0!)
        Me.tDividend.Name = "tDividend"
        Me.tDividend.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.tDividend.SizeF = New System.Drawing.SizeF(110.4167!, 27.16666!)
        Me.tDividend.StylePriority.UseBorders = False
        Me.tDividend.StylePriority.UseFont = False
        Me.tDividend.StylePriority.UseTextAlignment = False
        Me.tDividend.Text = "0,00"
        Me.tDividend.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'tEB
        '
        Me.tEB.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.tEB.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.tEB.LocationFloat = New DevExpress.Utils.PointFloat(283.3333!, 91.50006!)
        Me.tEB.Name = "tEB"
        Me.tEB.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.tEB.SizeF = New System.Drawing.SizeF(110.4167!, 27.16666!)
        Me.tEB.StylePriority.UseBorders = False
        Me.tEB.StylePriority.UseFont = False
        Me.tEB.StylePriority.UseTextAlignment = False
        Me.tEB.Text = "0,00"
        Me.tEB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'tTF
        '
        Me.tTF.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.tTF.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.tTF.LocationFloat = New DevExpress.Utils.PointFloat(283.3333!, 64.33337!)
        Me.tTF.Name = "tTF"
        Me.tTF.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.tTF.SizeF = New System.Drawing.SizeF(110.4167!, 27.16666!)
        Me.tTF.StylePriority.UseBorders = False
        Me.tTF.StylePriority.UseFont = False
        Me.tTF.StylePriority.UseTextAlignment = False
        Me.tTF.Text = "0,00"
        Me.tTF.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'tPPUCG
        '
        Me.tPPUCG.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.tPPUCG.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.tPPUCG.LocationFloat = New DevExpress.Utils.PointFloat(283.3333!, 37.16669!)
        Me.tPPUCG.Name = "tPPUCG"
        Me.tPPUCG.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.tPPUCG.SizeF = New System.Drawing.SizeF(110.4167!, 27.16666!)
        Me.tPPUCG.StylePriority.UseBorders = False
        Me.tPPUCG.StylePriority.UseFont = False
        Me.tPPUCG.StylePriority.UseTextAlignment = False
        Me.tPPUCG.Text = "0,00"
        Me.tPPUCG.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'tOBal
        '
        Me.tOBal.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.tOBal.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.tOBal.LocationFloat = New DevExpress.Utils.PointFloat(283.3333!, 10.00001!)
        Me.tOBal.Name = "tOBal"
        Me.tOBal.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.tOBal.SizeF = New System.Drawing.SizeF(110.4167!, 27.16666!)
        Me.tOBal.StylePriority.UseBorders = False
        Me.tOBal.StylePriority.UseFont = False
        Me.tOBal.StylePriority.UseTextAlignment = False
        Me.tOBal.Text = "0,00"
        Me.tOBal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel23
        '
        Me.XrLabel23.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.XrLabel23.LocationFloat = New DevExpress.Utils.PointFloat(551.0417!, 449.625!)
        Me.XrLabel23.Name = "XrLabel23"
        Me.XrLabel23.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel23.SizeF = New System.Drawing.SizeF(110.4167!, 27.16666!)
        Me.XrLabel23.StylePriority.UseFont = False
        Me.XrLabel23.StylePriority.UseTextAlignment = False
        Me.XrLabel23.Text = "Profit %"
        Me.XrLabel23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel22
        '
        Me.XrLabel22.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.XrLabel22.LocationFloat = New DevExpress.Utils.PointFloat(430.2083!, 449.625!)
        Me.XrLabel22.Name = "XrLabel22"
        Me.XrLabel22.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel22.SizeF = New System.Drawing.SizeF(110.4167!, 27.16666!)
        Me.XrLabel22.StylePriority.UseFont = False
        Me.XrLabel22.StylePriority.UseTextAlignment = False
        Me.XrLabel22.Text = "Profit After Tax"
        Me.XrLabel22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel21
        '
        Me.XrLabel21.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.XrLabel21.LocationFloat = New DevExpress.Utils.PointFloat(551.0417!, 394.3334!)
        Me.XrLabel21.Name = "XrLabel21"
        Me.XrLabel21.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel21.SizeF = New System.Drawing.SizeF(110.4167!, 27.16666!)
        Me.XrLabel21.StylePriority.UseFont = False
        Me.XrLabel21.StylePriority.UseTextAlignment = False
        Me.XrLabel21.Text = "Profit %"
        Me.XrLabel21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel20
        '
        Me.XrLabel20.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.XrLabel20.LocationFloat = New DevExpress.Utils.PointFloat(430.2083!, 394.3334!)
        Me.XrLabel20.Name = "XrLabel20"
        Me.XrLabel20.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel20.SizeF = New System.Drawing.SizeF(110.4167!, 27.16666!)
        Me.XrLabel20.StylePriority.UseFont = False
        Me.XrLabel20.StylePriority.UseTextAlignment = False
        Me.XrLabel20.Text = "Profit Before Tax"
        Me.XrLabel20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel19
        '
        Me.XrLabel19.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel19.LocationFloat = New DevExpress.Utils.PointFloat(23.54158!, 340.0!)
        Me.XrLabel19.Name = "XrLabel19"
        Me.XrLabel19.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel19.SizeF = New System.Drawing.SizeF(101.0417!, 27.16666!)
        Me.XrLabel19.StylePriority.UseFont = False
        Me.XrLabel19.StylePriority.UseTextAlignment = False
        Me.XrLabel19.Text = "Expenses (-)"
        Me.XrLabel19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel18
        '
        Me.XrLabel18.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel18.LocationFloat = New DevExpress.Utils.PointFloat(23.54155!, 177.0!)
        Me.XrLabel18.Name = "XrLabel18"
        Me.XrLabel18.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel18.SizeF = New System.Drawing.SizeF(89.58334!, 27.16666!)
        Me.XrLabel18.StylePriority.UseFont = False
        Me.XrLabel18.StylePriority.UseTextAlignment = False
        Me.XrLabel18.Text = "Income (+)"
        Me.XrLabel18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel17
        '
        Me.XrLabel17.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel17.LocationFloat = New DevExpress.Utils.PointFloat(23.54158!, 503.9584!)
        Me.XrLabel17.Name = "XrLabel17"
        Me.XrLabel17.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel17.SizeF = New System.Drawing.SizeF(247.9167!, 27.16666!)
        Me.XrLabel17.StylePriority.UseFont = False
        Me.XrLabel17.StylePriority.UseTextAlignment = False
        Me.XrLabel17.Text = "Ending Balance"
        Me.XrLabel17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel16
        '
        Me.XrLabel16.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel16.LocationFloat = New DevExpress.Utils.PointFloat(23.54158!, 476.7916!)
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel16.SizeF = New System.Drawing.SizeF(247.9167!, 27.16666!)
        Me.XrLabel16.StylePriority.UseFont = False
        Me.XrLabel16.StylePriority.UseTextAlignment = False
        Me.XrLabel16.Text = "Total Expense"
        Me.XrLabel16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel15
        '
        Me.XrLabel15.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.XrLabel15.LocationFloat = New DevExpress.Utils.PointFloat(23.54158!, 449.625!)
        Me.XrLabel15.Name = "XrLabel15"
        Me.XrLabel15.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel15.SizeF = New System.Drawing.SizeF(247.9167!, 27.16666!)
        Me.XrLabel15.StylePriority.UseFont = False
        Me.XrLabel15.StylePriority.UseTextAlignment = False
        Me.XrLabel15.Text = "Taxes"
        Me.XrLabel15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel14
        '
        Me.XrLabel14.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel14.LocationFloat = New DevExpress.Utils.PointFloat(23.54158!, 422.4584!)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel14.SizeF = New System.Drawing.SizeF(247.9167!, 27.16666!)
        Me.XrLabel14.StylePriority.UseFont = False
        Me.XrLabel14.StylePriority.UseTextAlignment = False
        Me.XrLabel14.Text = "Sub-Total Expense"
        Me.XrLabel14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel13
        '
        Me.XrLabel13.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.XrLabel13.LocationFloat = New DevExpress.Utils.PointFloat(23.5417!, 367.1667!)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel13.SizeF = New System.Drawing.SizeF(247.9167!, 27.16666!)
        Me.XrLabel13.StylePriority.UseFont = False
        Me.XrLabel13.StylePriority.UseTextAlignment = False
        Me.XrLabel13.Text = "Fees"
        Me.XrLabel13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel12
        '
        Me.XrLabel12.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.XrLabel12.LocationFloat = New DevExpress.Utils.PointFloat(129.7916!, 340.0!)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel12.SizeF = New System.Drawing.SizeF(141.6667!, 27.16669!)
        Me.XrLabel12.StylePriority.UseFont = False
        Me.XrLabel12.StylePriority.UseTextAlignment = False
        Me.XrLabel12.Text = "Expenses"
        Me.XrLabel12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel11
        '
        Me.XrLabel11.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(23.5417!, 312.8333!)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(247.9167!, 27.16667!)
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.StylePriority.UseTextAlignment = False
        Me.XrLabel11.Text = "Total Income"
        Me.XrLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel10
        '
        Me.XrLabel10.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(23.5417!, 285.6667!)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel10.SizeF = New System.Drawing.SizeF(247.9167!, 27.16667!)
        Me.XrLabel10.StylePriority.UseFont = False
        Me.XrLabel10.StylePriority.UseTextAlignment = False
        Me.XrLabel10.Text = "Other Income"
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel9
        '
        Me.XrLabel9.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(23.5417!, 258.5!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(247.9167!, 27.16667!)
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.StylePriority.UseTextAlignment = False
        Me.XrLabel9.Text = "Realized Capital Gain"
        Me.XrLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel8
        '
        Me.XrLabel8.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(23.54155!, 204.1667!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(247.9167!, 27.16667!)
        Me.XrLabel8.StylePriority.UseFont = False
        Me.XrLabel8.StylePriority.UseTextAlignment = False
        Me.XrLabel8.Text = "Interest"
        Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel7
        '
        Me.XrLabel7.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(116.25!, 177.0!)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(155.2083!, 27.16669!)
        Me.XrLabel7.StylePriority.UseFont = False
        Me.XrLabel7.StylePriority.UseTextAlignment = False
        Me.XrLabel7.Text = "Dividend"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel6
        '
        Me.XrLabel6.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(23.54177!, 91.50003!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(247.9167!, 27.16667!)
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.StylePriority.UseTextAlignment = False
        Me.XrLabel6.Text = "Invested Funds"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel5
        '
        Me.XrLabel5.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(23.54164!, 64.33334!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(247.9167!, 27.16667!)
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        Me.XrLabel5.Text = "Transferred Funds In(+) Out(-)"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel4
        '
        Me.XrLabel4.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(23.54177!, 37.16666!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(247.9167!, 27.16667!)
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.StylePriority.UseTextAlignment = False
        Me.XrLabel4.Text = "Previous Period Unrealized Capital Gain"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel3
        '
        Me.XrLabel3.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(23.54164!, 10.00001!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(247.9167!, 27.16667!)
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "Opening Balance"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'TopMargin
        '
        Me.TopMargin.HeightF = 101.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 100.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel2, Me.XrLabel1})
        Me.ReportHeader.HeightF = 83.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'XrLabel2
        '
        Me.XrLabel2.Font = New System.Drawing.Font("Times New Roman", 20.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(175.0!, 35.83333!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(312.5!, 37.16667!)
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.StylePriority.UseTextAlignment = False
        Me.XrLabel2.Text = "Financial Statement"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrLabel1
        '
        Me.XrLabel1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Italic)
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(172.9167!, 27.16667!)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "Visual Money Manager"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel24
        '
        Me.XrLabel24.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.XrLabel24.LocationFloat = New DevExpress.Utils.PointFloat(23.54155!, 118.6667!)
        Me.XrLabel24.Name = "XrLabel24"
        Me.XrLabel24.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel24.SizeF = New System.Drawing.SizeF(247.9167!, 27.16667!)
        Me.XrLabel24.StylePriority.UseFont = False
        Me.XrLabel24.StylePriority.UseTextAlignment = False
        Me.XrLabel24.Text = "Cost Base Adj"
        Me.XrLabel24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'tCBA
        '
        Me.tCBA.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.tCBA.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.tCBA.LocationFloat = New DevExpress.Utils.PointFloat(283.3333!, 118.6667!)
        Me.tCBA.Name = "tCBA"
        Me.tCBA.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.tCBA.SizeF = New System.Drawing.SizeF(110.4167!, 27.16666!)
        Me.tCBA.StylePriority.UseBorders = False
        Me.tCBA.StylePriority.UseFont = False
        Me.tCBA.StylePriority.UseTextAlignment = False
        Me.tCBA.Text = "0,00"
        Me.tCBA.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel25
        '
        Me.XrLabel25.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.XrLabel25.LocationFloat = New DevExpress.Utils.PointFloat(23.54178!, 231.3334!)
        Me.XrLabel25.Name = "XrLabel25"
        Me.XrLabel25.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel25.SizeF = New System.Drawing.SizeF(247.9167!, 27.16667!)
        Me.XrLabel25.StylePriority.UseFont = False
        Me.XrLabel25.StylePriority.UseTextAlignment = False
        Me.XrLabel25.Text = "Unrealized  Capital Gain"
        Me.XrLabel25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'tUCG
        '
        Me.tUCG.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.tUCG.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.tUCG.LocationFloat = New DevExpress.Utils.PointFloat(283.3334!, 231.3334!)
        Me.tUCG.Name = "tUCG"
        Me.tUCG.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.tUCG.SizeF = New System.Drawing.SizeF(110.4167!, 27.16666!)
        Me.tUCG.StylePriority.UseBorders = False
        Me.tUCG.StylePriority.UseFont = False
        Me.tUCG.StylePriority.UseTextAlignment = False
        Me.tUCG.Text = "0,00"
        Me.tUCG.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'rFR
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.ReportHeader})
        Me.Margins = New System.Drawing.Printing.Margins(100, 61, 101, 100)
        Me.Version = "9.3"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tProf2P As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tProf2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tProf1P As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tProf1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tEndBalance As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tTotExp As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tTaxes As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tExpenseST As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tFee As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tExpense As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tTotIncome As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tOtherIncome As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tCapGain As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tInterest As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tDividend As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tEB As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tTF As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tPPUCG As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tOBal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tTradOF As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel45 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tTradComm As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel43 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tUCG As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tCBA As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel24 As DevExpress.XtraReports.UI.XRLabel
End Class
