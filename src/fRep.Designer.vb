Partial Class fRep
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton
        Me.tPET = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl
        Me.tPFCur = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl
        Me.tEnd = New QUAMENO.SwLookUpEditControl
        Me.tStart = New QUAMENO.SwLookUpEditControl
        Me.btnSearch = New DevExpress.XtraEditors.SimpleButton
        Me.rgRT = New DevExpress.XtraEditors.RadioGroup
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.lstPF = New DevExpress.XtraEditors.CheckedListBoxControl
        Me.xtc = New DevExpress.XtraTab.XtraTabControl
        Me.tp1 = New DevExpress.XtraTab.XtraTabPage
        Me.tUCG = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl
        Me.tCBA = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl
        Me.tPPUCG = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl
        Me.tEndBalance = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl
        Me.tProf2P = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl
        Me.tProf2 = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl
        Me.tProf1P = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl
        Me.tProf1 = New DevExpress.XtraEditors.SpinEdit
        Me.tTradOF = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl
        Me.tTradComm = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl
        Me.tTotExp = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl
        Me.tTaxes = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.tExpenseST = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.tFeeTT = New DevExpress.XtraEditors.SpinEdit
        Me.tFee = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.tExpense = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.tOtherIncome = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.tCapGain = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.tAccInt = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.tInterest = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.tDividend = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.tTotIncome = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.tEB = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.tTF = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.tOBal = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.tp2 = New DevExpress.XtraTab.XtraTabPage
        Me.grdTF = New DevExpress.XtraGrid.GridControl
        Me.TblRTransferBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsR_Transfer = New QUAMENO.dsR_Transfer
        Me.gvTF = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colTDate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPF = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAction = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSymbol = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colQty = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPrice = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colComm = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAccInt = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOFee = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTax = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCur = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colXRate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAmt = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBaseAmt = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTrAmt = New DevExpress.XtraGrid.Columns.GridColumn
        Me.tp3 = New DevExpress.XtraTab.XtraTabPage
        Me.grdDiv = New DevExpress.XtraGrid.GridControl
        Me.TblRDivBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsR_Div = New QUAMENO.dsR_Div
        Me.gvDiv = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.tp4 = New DevExpress.XtraTab.XtraTabPage
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.TblRIntBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsR_Int = New QUAMENO.dsR_Int
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.tp5 = New DevExpress.XtraTab.XtraTabPage
        Me.grdAI = New DevExpress.XtraGrid.GridControl
        Me.TblRAccIntBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsR_AccInt = New QUAMENO.dsR_AccInt
        Me.gvAI = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colID1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTDate2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPF2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSymbol2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCapital = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colIntRate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colIncomeYearly = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colADays = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn152 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colXRate1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAccInt1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colEndDay = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colYTM = New DevExpress.XtraGrid.Columns.GridColumn
        Me.tp6 = New DevExpress.XtraTab.XtraTabPage
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl
        Me.grdCGR = New DevExpress.XtraGrid.GridControl
        Me.TblRCGBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsR_CG = New QUAMENO.dsR_CG
        Me.gvCGR = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTDate1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPF1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSymbol1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colQty1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn148 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn149 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPrice1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCost = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colShareBal = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBaseSell = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBaseCost = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colGainLoss = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAvgAge = New DevExpress.XtraGrid.Columns.GridColumn
        Me.grdCGU = New DevExpress.XtraGrid.GridControl
        Me.TblRCGBindingSource2 = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsR_CGU = New QUAMENO.dsR_CGU
        Me.gvCGU = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn136 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn137 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn138 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn139 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn140 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn151 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn150 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn141 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn142 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn143 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn144 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn145 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn146 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn147 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.tp7 = New DevExpress.XtraTab.XtraTabPage
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl
        Me.TblROIBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsR_OI = New QUAMENO.dsR_OI
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn38 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn39 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn40 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn41 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn42 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn43 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn44 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn45 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.tp8 = New DevExpress.XtraTab.XtraTabPage
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl
        Me.TblRExpBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsR_Exp = New QUAMENO.dsR_Exp
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn46 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn47 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn48 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn49 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn50 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn51 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn52 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn53 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn54 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn55 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn56 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn57 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn58 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn59 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn60 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.tp9 = New DevExpress.XtraTab.XtraTabPage
        Me.GridControl4 = New DevExpress.XtraGrid.GridControl
        Me.TblRFeeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsR_Fee = New QUAMENO.dsR_Fee
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn61 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn62 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn63 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn64 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn65 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn66 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn67 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn68 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn69 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn70 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn71 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn72 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn73 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn74 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn75 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.tp10 = New DevExpress.XtraTab.XtraTabPage
        Me.GridControl5 = New DevExpress.XtraGrid.GridControl
        Me.TblRFTBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsR_FT = New QUAMENO.dsR_FT
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn76 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn77 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn78 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn79 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn80 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn81 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn82 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn83 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn84 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn85 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn86 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn87 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn88 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn89 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn90 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.tp11 = New DevExpress.XtraTab.XtraTabPage
        Me.GridControl6 = New DevExpress.XtraGrid.GridControl
        Me.TblRTaxBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsR_Tax = New QUAMENO.dsR_Tax
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn91 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn92 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn93 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn94 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn95 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn96 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn97 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn98 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn99 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn100 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn101 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn102 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn103 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn104 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn105 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.tp14 = New DevExpress.XtraTab.XtraTabPage
        Me.GridControl9 = New DevExpress.XtraGrid.GridControl
        Me.TblRCBABindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsR_CBA = New QUAMENO.dsR_CBA
        Me.GridView9 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn153 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn154 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn155 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn156 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn157 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn158 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn159 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn160 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn161 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn162 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn163 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn164 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn165 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn166 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn167 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.tp12 = New DevExpress.XtraTab.XtraTabPage
        Me.GridControl7 = New DevExpress.XtraGrid.GridControl
        Me.TblRCommBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsR_Comm = New QUAMENO.dsR_Comm
        Me.GridView7 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn106 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn107 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn108 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn109 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn110 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn111 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn112 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn113 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn114 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn115 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn116 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn117 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn118 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn119 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn120 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.tp13 = New DevExpress.XtraTab.XtraTabPage
        Me.GridControl8 = New DevExpress.XtraGrid.GridControl
        Me.TblROFBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsR_OF = New QUAMENO.dsR_OF
        Me.GridView8 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn121 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn122 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn123 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn124 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn125 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn126 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn127 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn128 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn129 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn130 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn131 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn132 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn133 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn134 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn135 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.TblR_TransferTableAdapter = New QUAMENO.dsR_TransferTableAdapters.tblR_TransferTableAdapter
        Me.TblR_DivTableAdapter = New QUAMENO.dsR_DivTableAdapters.tblR_DivTableAdapter
        Me.TblR_IntTableAdapter = New QUAMENO.dsR_IntTableAdapters.tblR_IntTableAdapter
        Me.TblR_OITableAdapter = New QUAMENO.dsR_OITableAdapters.tblR_OITableAdapter
        Me.TblR_ExpTableAdapter = New QUAMENO.dsR_ExpTableAdapters.tblR_ExpTableAdapter
        Me.TblR_FeeTableAdapter = New QUAMENO.dsR_FeeTableAdapters.tblR_FeeTableAdapter
        Me.TblR_FTTableAdapter = New QUAMENO.dsR_FTTableAdapters.tblR_FTTableAdapter
        Me.TblR_TaxTableAdapter = New QUAMENO.dsR_TaxTableAdapters.tblR_TaxTableAdapter
        Me.TblR_CommTableAdapter = New QUAMENO.dsR_CommTableAdapters.tblR_CommTableAdapter
        Me.TblR_OFTableAdapter = New QUAMENO.dsR_OFTableAdapters.tblR_OFTableAdapter
        Me.TblR_CGTableAdapter = New QUAMENO.dsR_CGTableAdapters.tblR_CGTableAdapter
        Me.TblR_CGTableAdapter1 = New QUAMENO.dsR_CGUTableAdapters.tblR_CGTableAdapter
        Me.TblR_AccIntTableAdapter = New QUAMENO.dsR_AccIntTableAdapters.tblR_AccIntTableAdapter
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.PrintableComponentLink2 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.PrintableComponentLink3 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.PrintableComponentLink4 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.PrintableComponentLink5 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.PrintableComponentLink6 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.PrintableComponentLink7 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.PrintableComponentLink8 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.PrintableComponentLink9 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.PrintableComponentLink10 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.PrintableComponentLink11 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.PrintableComponentLink12 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.PrintableComponentLink13 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.CompositeLink1 = New DevExpress.XtraPrintingLinks.CompositeLink(Me.components)
        Me.TblR_CBATableAdapter = New QUAMENO.dsR_CBATableAdapters.tblR_CBATableAdapter
        Me.PrintableComponentLink14 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.tPET.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tPFCur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgRT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.lstPF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xtc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtc.SuspendLayout()
        Me.tp1.SuspendLayout()
        CType(Me.tUCG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tCBA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tPPUCG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tEndBalance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tProf2P.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tProf2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tProf1P.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tProf1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tTradOF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tTradComm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tTotExp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tTaxes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tExpenseST.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tFeeTT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tFee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tExpense.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tOtherIncome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tCapGain.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tAccInt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tInterest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tDividend.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tTotIncome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tEB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tTF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tOBal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp2.SuspendLayout()
        CType(Me.grdTF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblRTransferBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsR_Transfer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvTF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp3.SuspendLayout()
        CType(Me.grdDiv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblRDivBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsR_Div, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvDiv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp4.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblRIntBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsR_Int, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp5.SuspendLayout()
        CType(Me.grdAI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblRAccIntBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsR_AccInt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp6.SuspendLayout()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.grdCGR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblRCGBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsR_CG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvCGR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCGU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblRCGBindingSource2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsR_CGU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvCGU, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp7.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblROIBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsR_OI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp8.SuspendLayout()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblRExpBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsR_Exp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp9.SuspendLayout()
        CType(Me.GridControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblRFeeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsR_Fee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp10.SuspendLayout()
        CType(Me.GridControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblRFTBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsR_FT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp11.SuspendLayout()
        CType(Me.GridControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblRTaxBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsR_Tax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp14.SuspendLayout()
        CType(Me.GridControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblRCBABindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsR_CBA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp12.SuspendLayout()
        CType(Me.GridControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblRCommBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsR_Comm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tp13.SuspendLayout()
        CType(Me.GridControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblROFBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsR_OF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink1.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink2.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink3.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink4.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink5.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink6.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink7.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink8.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink9.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink10.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink11.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink12.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink13.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CompositeLink1.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink14.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.btnPrint)
        Me.GroupControl1.Controls.Add(Me.tPET)
        Me.GroupControl1.Controls.Add(Me.LabelControl27)
        Me.GroupControl1.Controls.Add(Me.tPFCur)
        Me.GroupControl1.Controls.Add(Me.LabelControl26)
        Me.GroupControl1.Controls.Add(Me.tEnd)
        Me.GroupControl1.Controls.Add(Me.tStart)
        Me.GroupControl1.Controls.Add(Me.btnSearch)
        Me.GroupControl1.Controls.Add(Me.rgRT)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.ShowCaption = False
        Me.GroupControl1.Size = New System.Drawing.Size(920, 41)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Report Parameters"
        '
        'btnPrint
        '
        Me.btnPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrint.Image = My.Resources.Resources._1296725466_print_16x16
        Me.btnPrint.ImageLocation = CType(2, DevExpress.XtraEditors.ImageLocation)
        Me.btnPrint.Location = New System.Drawing.Point(768, 11)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(24, 23)
        Me.btnPrint.TabIndex = 31
        Me.btnPrint.ToolTip = "Print Preview"
        '
        'tPET
        '
        Me.tPET.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.tPET.Location = New System.Drawing.Point(315, 11)
        Me.tPET.Name = "tPET"
        Me.tPET.Properties.DisplayFormat.FormatString = "n2"
        Me.tPET.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.tPET.Properties.NullText = "0"
        Me.tPET.Size = New System.Drawing.Size(61, 20)
        Me.tPET.TabIndex = 30
        '
        'LabelControl27
        '
        Me.LabelControl27.Location = New System.Drawing.Point(239, 14)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl27.TabIndex = 29
        Me.LabelControl27.Text = "Period Est.Tax"
        '
        'tPFCur
        '
        Me.tPFCur.Location = New System.Drawing.Point(874, 11)
        Me.tPFCur.Name = "tPFCur"
        Me.tPFCur.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.tPFCur.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.tPFCur.Properties.Appearance.Options.UseBackColor = True
        Me.tPFCur.Properties.Appearance.Options.UseForeColor = True
        Me.tPFCur.Properties.Appearance.Options.UseTextOptions = True
        Me.tPFCur.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.tPFCur.Properties.ReadOnly = True
        Me.tPFCur.Size = New System.Drawing.Size(40, 20)
        Me.tPFCur.TabIndex = 28
        Me.tPFCur.TabStop = False
        Me.tPFCur.ToolTip = "Defined system base currency"
        Me.tPFCur.ToolTipTitle = "Base Currency"
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(798, 14)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl26.TabIndex = 27
        Me.LabelControl26.Text = "Base Currency"
        '
        'tEnd
        '
        Me.tEnd.Location = New System.Drawing.Point(153, 11)
        Me.tEnd.Name = "tEnd"
        Me.tEnd.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.tEnd.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.tEnd.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.tEnd.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.tEnd.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tEnd.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.tEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.tEnd.Properties.DisplayFormat.FormatString = "d"
        Me.tEnd.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.tEnd.Properties.NullText = ""
        Me.tEnd.Size = New System.Drawing.Size(80, 20)
        Me.tEnd.TabIndex = 7
        '
        'tStart
        '
        Me.tStart.Location = New System.Drawing.Point(44, 11)
        Me.tStart.Name = "tStart"
        Me.tStart.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.tStart.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.tStart.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.tStart.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.tStart.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tStart.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.tStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.tStart.Properties.DisplayFormat.FormatString = "d"
        Me.tStart.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.tStart.Properties.NullText = ""
        Me.tStart.Size = New System.Drawing.Size(80, 20)
        Me.tStart.TabIndex = 6
        '
        'btnSearch
        '
        Me.btnSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch.Image = My.Resources.Resources._1331980489_report
        Me.btnSearch.Location = New System.Drawing.Point(738, 11)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(24, 24)
        Me.btnSearch.TabIndex = 5
        Me.btnSearch.ToolTip = "Display"
        '
        'rgRT
        '
        Me.rgRT.EditValue = 1
        Me.rgRT.Location = New System.Drawing.Point(382, 5)
        Me.rgRT.Name = "rgRT"
        Me.rgRT.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.rgRT.Properties.Appearance.Options.UseBackColor = True
        Me.rgRT.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Financial Statement"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "IRR - Summary"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "IRR - Detailed")})
        Me.rgRT.Properties.ReadOnly = True
        Me.rgRT.Size = New System.Drawing.Size(350, 31)
        Me.rgRT.TabIndex = 4
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(130, 14)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(18, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "End"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(14, 14)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Start"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.lstPF)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupControl2.Location = New System.Drawing.Point(920, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(164, 602)
        Me.GroupControl2.TabIndex = 2
        Me.GroupControl2.Text = "Portfolios"
        '
        'lstPF
        '
        Me.lstPF.CheckOnClick = True
        Me.lstPF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstPF.Location = New System.Drawing.Point(2, 22)
        Me.lstPF.Name = "lstPF"
        Me.lstPF.Size = New System.Drawing.Size(160, 578)
        Me.lstPF.TabIndex = 0
        '
        'xtc
        '
        Me.xtc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xtc.Location = New System.Drawing.Point(0, 41)
        Me.xtc.Name = "xtc"
        Me.xtc.SelectedTabPage = Me.tp1
        Me.xtc.Size = New System.Drawing.Size(920, 561)
        Me.xtc.TabIndex = 3
        Me.xtc.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tp1, Me.tp2, Me.tp3, Me.tp4, Me.tp5, Me.tp6, Me.tp7, Me.tp8, Me.tp9, Me.tp10, Me.tp11, Me.tp14, Me.tp12, Me.tp13})
        Me.xtc.Visible = False
        '
        'tp1
        '
        Me.tp1.Controls.Add(Me.tUCG)
        Me.tp1.Controls.Add(Me.LabelControl31)
        Me.tp1.Controls.Add(Me.tCBA)
        Me.tp1.Controls.Add(Me.LabelControl30)
        Me.tp1.Controls.Add(Me.tPPUCG)
        Me.tp1.Controls.Add(Me.LabelControl29)
        Me.tp1.Controls.Add(Me.tEndBalance)
        Me.tp1.Controls.Add(Me.LabelControl28)
        Me.tp1.Controls.Add(Me.LabelControl24)
        Me.tp1.Controls.Add(Me.tProf2P)
        Me.tp1.Controls.Add(Me.LabelControl25)
        Me.tp1.Controls.Add(Me.tProf2)
        Me.tp1.Controls.Add(Me.LabelControl23)
        Me.tp1.Controls.Add(Me.tProf1P)
        Me.tp1.Controls.Add(Me.LabelControl22)
        Me.tp1.Controls.Add(Me.tProf1)
        Me.tp1.Controls.Add(Me.tTradOF)
        Me.tp1.Controls.Add(Me.LabelControl21)
        Me.tp1.Controls.Add(Me.tTradComm)
        Me.tp1.Controls.Add(Me.LabelControl20)
        Me.tp1.Controls.Add(Me.tTotExp)
        Me.tp1.Controls.Add(Me.LabelControl19)
        Me.tp1.Controls.Add(Me.tTaxes)
        Me.tp1.Controls.Add(Me.LabelControl18)
        Me.tp1.Controls.Add(Me.LabelControl17)
        Me.tp1.Controls.Add(Me.tExpenseST)
        Me.tp1.Controls.Add(Me.LabelControl16)
        Me.tp1.Controls.Add(Me.tFeeTT)
        Me.tp1.Controls.Add(Me.tFee)
        Me.tp1.Controls.Add(Me.LabelControl13)
        Me.tp1.Controls.Add(Me.tExpense)
        Me.tp1.Controls.Add(Me.LabelControl14)
        Me.tp1.Controls.Add(Me.LabelControl15)
        Me.tp1.Controls.Add(Me.tOtherIncome)
        Me.tp1.Controls.Add(Me.LabelControl12)
        Me.tp1.Controls.Add(Me.tCapGain)
        Me.tp1.Controls.Add(Me.LabelControl11)
        Me.tp1.Controls.Add(Me.tAccInt)
        Me.tp1.Controls.Add(Me.LabelControl10)
        Me.tp1.Controls.Add(Me.tInterest)
        Me.tp1.Controls.Add(Me.LabelControl9)
        Me.tp1.Controls.Add(Me.tDividend)
        Me.tp1.Controls.Add(Me.LabelControl8)
        Me.tp1.Controls.Add(Me.tTotIncome)
        Me.tp1.Controls.Add(Me.LabelControl7)
        Me.tp1.Controls.Add(Me.LabelControl6)
        Me.tp1.Controls.Add(Me.tEB)
        Me.tp1.Controls.Add(Me.LabelControl5)
        Me.tp1.Controls.Add(Me.tTF)
        Me.tp1.Controls.Add(Me.LabelControl4)
        Me.tp1.Controls.Add(Me.tOBal)
        Me.tp1.Controls.Add(Me.LabelControl3)
        Me.tp1.Name = "tp1"
        Me.tp1.Size = New System.Drawing.Size(913, 532)
        Me.tp1.Text = "Financial Statement"
        '
        'tUCG
        '
        Me.tUCG.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.tUCG.Location = New System.Drawing.Point(207, 201)
        Me.tUCG.Name = "tUCG"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
