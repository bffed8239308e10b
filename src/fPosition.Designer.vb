Imports System.ComponentModel
Imports DevExpress.XtraEditors
Partial Class fPosition
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fPosition))
        Dim GridLevelNode4 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode
        Dim SimpleDiagram3D1 As DevExpress.XtraCharts.SimpleDiagram3D = New DevExpress.XtraCharts.SimpleDiagram3D
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
        Dim Pie3DSeriesLabel5 As DevExpress.XtraCharts.Pie3DSeriesLabel = New DevExpress.XtraCharts.Pie3DSeriesLabel
        Dim PiePointOptions1 As DevExpress.XtraCharts.PiePointOptions = New DevExpress.XtraCharts.PiePointOptions
        Dim Pie3DSeriesView2 As DevExpress.XtraCharts.Pie3DSeriesView = New DevExpress.XtraCharts.Pie3DSeriesView
        Dim Pie3DSeriesLabel4 As DevExpress.XtraCharts.Pie3DSeriesLabel = New DevExpress.XtraCharts.Pie3DSeriesLabel
        Dim Pie3DSeriesView3 As DevExpress.XtraCharts.Pie3DSeriesView = New DevExpress.XtraCharts.Pie3DSeriesView
        Dim ChartTitle4 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle
        Dim XyDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram
        Dim Series3 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
        Dim SideBySideBarSeriesLabel1 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel
        Dim PointOptions1 As DevExpress.XtraCharts.PointOptions = New DevExpress.XtraCharts.PointOptions
        Dim SideBySideBarSeriesView2 As DevExpress.XtraCharts.SideBySideBarSeriesView = New DevExpress.XtraCharts.SideBySideBarSeriesView
        Dim Series2 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
        Dim SideBySideBarSeriesLabel2 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel
        Dim PointOptions2 As DevExpress.XtraCharts.PointOptions = New DevExpress.XtraCharts.PointOptions
        Dim SideBySideBarSeriesView3 As DevExpress.XtraCharts.SideBySideBarSeriesView = New DevExpress.XtraCharts.SideBySideBarSeriesView
        Dim SideBySideBarSeriesLabel3 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel
        Dim ChartTitle5 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle
        Dim SimpleDiagram3D2 As DevExpress.XtraCharts.SimpleDiagram3D = New DevExpress.XtraCharts.SimpleDiagram3D
        Dim Series4 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
        Dim Pie3DSeriesLabel1 As DevExpress.XtraCharts.Pie3DSeriesLabel = New DevExpress.XtraCharts.Pie3DSeriesLabel
        Dim PiePointOptions3 As DevExpress.XtraCharts.PiePointOptions = New DevExpress.XtraCharts.PiePointOptions
        Dim Pie3DSeriesView5 As DevExpress.XtraCharts.Pie3DSeriesView = New DevExpress.XtraCharts.Pie3DSeriesView
        Dim Pie3DSeriesLabel2 As DevExpress.XtraCharts.Pie3DSeriesLabel = New DevExpress.XtraCharts.Pie3DSeriesLabel
        Dim PiePointOptions4 As DevExpress.XtraCharts.PiePointOptions = New DevExpress.XtraCharts.PiePointOptions
        Dim Pie3DSeriesView6 As DevExpress.XtraCharts.Pie3DSeriesView = New DevExpress.XtraCharts.Pie3DSeriesView
        Dim ChartTitle3 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle
        Dim ImageComboBoxItem1 As DevExpress.XtraEditors.Controls.ImageComboBoxItem = New DevExpress.XtraEditors.Controls.ImageComboBoxItem("No Changes", 0, 1)
        Dim ImageComboBoxItem2 As DevExpress.XtraEditors.Controls.ImageComboBoxItem = New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Up", 1, 2)
        Dim ImageComboBoxItem3 As DevExpress.XtraEditors.Controls.ImageComboBoxItem = New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Down", 2, 0)
        Dim ImageComboBoxItem4 As DevExpress.XtraEditors.Controls.ImageComboBoxItem = New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Unknown", 3, 3)
        Dim ImageComboBoxItem5 As DevExpress.XtraEditors.Controls.ImageComboBoxItem = New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, -1)
        Dim ImageComboBoxItem6 As DevExpress.XtraEditors.Controls.ImageComboBoxItem = New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 1, 0)
        Dim ImageComboBoxItem7 As DevExpress.XtraEditors.Controls.ImageComboBoxItem = New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 2, 1)
        Me.gvPXS = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colID1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPortfolio1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colType2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSector2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSize2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPrStatus1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.repSTX = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.imageCollection2 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.colSymbol1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAlertH1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.repAlertX = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.imageCollection3 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.colDescription1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colQuantity1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCost1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCostT1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPrice1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colValue1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAccInt1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCurrency1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colXRate1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBaseCost1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBaseValue1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCurrentP1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colXRSource1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPrSource1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colGainS = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colGainPS = New DevExpress.XtraGrid.Columns.GridColumn
        Me.grdPX = New DevExpress.XtraGrid.GridControl
        Me.TblPositionGBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsPos = New QUAMENO.dsPos
        Me.gvPX = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colGID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPortfolio = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colType1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSector1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSize1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPrStatus = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSymbol = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAlertH = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDescription = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colQuantity = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCost = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCostT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPrice = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colValue = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAccInt = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCurrency = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colXRate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBaseCost = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBaseValue = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCurrentP = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colXRSource = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPrSource = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colGain = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colGainP = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.ChartControl1 = New DevExpress.XtraCharts.ChartControl
        Me.VGraph1TableAdapter = New QUAMENO.dsG1TableAdapters.vGraph1TableAdapter
        Me.VGraph1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsG1 = New QUAMENO.dsG1
        Me.ChartControl2 = New DevExpress.XtraCharts.ChartControl
        Me.VG2TableAdapter = New QUAMENO.dsG2TableAdapters.vG2TableAdapter
        Me.DsG2 = New QUAMENO.dsG2
        Me.ChartControl3 = New DevExpress.XtraCharts.ChartControl
        Me.VMCABindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsMCA = New QUAMENO.dsMCA
        Me.gcParameters = New DevExpress.XtraEditors.GroupControl
        Me.btnWarn = New DevExpress.XtraEditors.SimpleButton
        Me.btnCopyC2T = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton
        Me.tPFCur = New DevExpress.XtraEditors.TextEdit
        Me.btnMoveT = New DevExpress.XtraEditors.SimpleButton
        Me.MetastockUpdate = New DevExpress.XtraEditors.SimpleButton
        Me.pStop = New DevExpress.XtraEditors.PictureEdit
        Me.pStart = New DevExpress.XtraEditors.PictureEdit
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.imageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.btnSH_PF = New DevExpress.XtraEditors.SimpleButton
        Me.pTransaction = New DevExpress.XtraEditors.ComboBoxEdit
        Me.btnShowMe = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.pDate = New DevExpress.XtraEditors.DateEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.pSource = New DevExpress.XtraEditors.ComboBoxEdit
        Me.pCur = New DevExpress.XtraEditors.ComboBoxEdit
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.lstPF = New DevExpress.XtraEditors.CheckedListBoxControl
        Me.TblTargetsTableAdapter = New QUAMENO.dsTargetsTableAdapters.tblTargetsTableAdapter
        Me.DsTargets = New QUAMENO.dsTargets
        Me.xtc = New DevExpress.XtraTab.XtraTabControl
        Me.tpPosition = New DevExpress.XtraTab.XtraTabPage
        Me.tpTAA = New DevExpress.XtraTab.XtraTabPage
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl
        Me.grdTAT = New DevExpress.XtraGrid.GridControl
        Me.TblTargetsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.gvTAT = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colTID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.collnkSTID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.collnkSectorID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.collnkSizeID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTarget = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl
        Me.grdTAA = New DevExpress.XtraGrid.GridControl
        Me.TblTAABindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsTAA = New QUAMENO.dsTAA
        Me.gvTAA = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colType = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSector = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSize = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCurrentBaseAmt = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCurrent = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTargetedBaseAmt = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTargeted = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colReBal = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl
        Me.SpinEdit8 = New DevExpress.XtraEditors.SpinEdit
        Me.SpinEdit7 = New DevExpress.XtraEditors.SpinEdit
        Me.SpinEdit6 = New DevExpress.XtraEditors.SpinEdit
        Me.SpinEdit5 = New DevExpress.XtraEditors.SpinEdit
        Me.SpinEdit4 = New DevExpress.XtraEditors.SpinEdit
        Me.SpinEdit3 = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.SpinEdit2 = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.SpinEdit1 = New DevExpress.XtraEditors.SpinEdit
        Me.tpMCA = New DevExpress.XtraTab.XtraTabPage
        Me.grdMCA = New DevExpress.XtraGrid.GridControl
        Me.gvMCA = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBVP = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.VMCATableAdapter = New QUAMENO.dsMCATableAdapters.vMCATableAdapter
        Me.VPositionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsPosition = New QUAMENO.dsPosition
        Me.VPositionTableAdapter = New QUAMENO.dsPositionTableAdapters.vPositionTableAdapter
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TblPositionGTableAdapter = New QUAMENO.dsPosTableAdapters.tblPositionGTableAdapter
        Me.TblPositionGTableAdapter1 = New QUAMENO.dsPosTableAdapters.tblPositionTableAdapter
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.TblTAATableAdapter = New QUAMENO.dsTAATableAdapters.tblTAATableAdapter
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.VG2BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PrintingSystem1 = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink1 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.PrintableComponentLink2 = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        CType(Me.gvPXS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repSTX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imageCollection2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repAlertX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imageCollection3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblPositionGBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsPos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvPX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleDiagram3D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Pie3DSeriesLabel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Pie3DSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Pie3DSeriesLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Pie3DSeriesView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VGraph1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsG2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleDiagram3D2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Pie3DSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Pie3DSeriesView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Pie3DSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Pie3DSeriesView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VMCABindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsMCA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcParameters, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gcParameters.SuspendLayout()
        CType(Me.tPFCur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pStop.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pTransaction.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pSource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pCur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.lstPF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsTargets, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xtc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtc.SuspendLayout()
        Me.tpPosition.SuspendLayout()
        Me.tpTAA.SuspendLayout()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.grdTAT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblTargetsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvTAT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.grdTAA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblTAABindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsTAA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvTAA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.SpinEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpMCA.SuspendLayout()
        CType(Me.grdMCA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMCA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.VPositionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsPosition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.VG2BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink1.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink2.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gvPXS
        '
        Me.gvPXS.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID1, Me.colPortfolio1, Me.colType2, Me.colSector2, Me.colSize2, Me.colPrStatus1, Me.colSymbol1, Me.colAlertH1, Me.colDescription1, Me.colQuantity1, Me.colCost1, Me.colCostT1, Me.colPrice1, Me.colValue1, Me.colAccInt1, Me.colCurrency1, Me.colXRate1, Me.colBaseCost1, Me.colBaseValue1, Me.colCurrentP1, Me.colXRSource1, Me.colPrSource1, Me.colGainS, Me.colGainPS})
        Me.gvPXS.GridControl = Me.grdPX
        Me.gvPXS.Name = "gvPXS"
        Me.gvPXS.OptionsCustomization.AllowFilter = False
        Me.gvPXS.OptionsCustomization.AllowGroup = False
        Me.gvPXS.OptionsView.ColumnAutoWidth = False
        Me.gvPXS.OptionsView.ShowGroupPanel = False
        '
        'colID1
        '
        Me.colID1.FieldName = "ID"
        Me.colID1.Name = "colID1"
        Me.colID1.OptionsColumn.FixedWidth = True
        Me.colID1.OptionsColumn.ReadOnly = True
        '
        'colPortfolio1
        '
        Me.colPortfolio1.AppearanceHeader.Options.UseTextOptions = True
        Me.colPortfolio1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPortfolio1.Caption = "Portfolio"
        Me.colPortfolio1.FieldName = "Portfolio"
        Me.colPortfolio1.Name = "colPortfolio1"
        Me.colPortfolio1.OptionsColumn.FixedWidth = True
        Me.colPortfolio1.OptionsColumn.ReadOnly = True
        Me.colPortfolio1.Visible = True
        Me.colPortfolio1.VisibleIndex = 0
        Me.colPortfolio1.Width = 77
        '
        'colType2
        '
        Me.colType2.AppearanceHeader.Options.UseTextOptions = True
        Me.colType2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colType2.Caption = "Type"
        Me.colType2.FieldName = "Type"
        Me.colType2.Name = "colType2"
        Me.colType2.OptionsColumn.FixedWidth = True
        Me.colType2.OptionsColumn.ReadOnly = True
        Me.colType2.Visible = True
        Me.colType2.VisibleIndex = 1
        Me.colType2.Width = 65
        '
        'colSector2
        '
        Me.colSector2.AppearanceHeader.Options.UseTextOptions = True
        Me.colSector2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSector2.Caption = "Sector"
        Me.colSector2.FieldName = "Sector"
        Me.colSector2.Name = "colSector2"
        Me.colSector2.OptionsColumn.FixedWidth = True
        Me.colSector2.OptionsColumn.ReadOnly = True
        Me.colSector2.Visible = True
        Me.colSector2.VisibleIndex = 2
        Me.colSector2.Width = 80
        '
        'colSize2
        '
        Me.colSize2.AppearanceHeader.Options.UseTextOptions = True
        Me.colSize2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSize2.Caption = "Size"
        Me.colSize2.FieldName = "Size"
        Me.colSize2.Name = "colSize2"
        Me.colSize2.OptionsColumn.FixedWidth = True
        Me.colSize2.OptionsColumn.ReadOnly = True
        Me.colSize2.Visible = True
        Me.colSize2.VisibleIndex = 3
        Me.colSize2.Width = 45
        '
        'colPrStatus1
        '
        Me.colPrStatus1.AppearanceHeader.Options.UseTextOptions = True
        Me.colPrStatus1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPrStatus1.Caption = "Status"
        Me.colPrStatus1.ColumnEdit = Me.repSTX
        Me.colPrStatus1.FieldName = "PrStatus"
        Me.colPrStatus1.Name = "colPrStatus1"
        Me.colPrStatus1.OptionsColumn.AllowMove = False
        Me.colPrStatus1.OptionsColumn.AllowShowHide = False
        Me.colPrStatus1.OptionsColumn.AllowSize = False
        Me.colPrStatus1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colPrStatus1.OptionsColumn.FixedWidth = True
        Me.colPrStatus1.OptionsColumn.ReadOnly = True
        Me.colPrStatus1.OptionsColumn.ShowCaption = False
        Me.colPrStatus1.OptionsColumn.ShowInCustomizationForm = False
        Me.colPrStatus1.Visible = True
        Me.colPrStatus1.VisibleIndex = 4
        Me.colPrStatus1.Width = 20
        '
        'repSTX
        '
        Me.repSTX.AutoHeight = False
        Me.repSTX.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repSTX.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {ImageComboBoxItem1, ImageComboBoxItem2, ImageComboBoxItem3, ImageComboBoxItem4})
        Me.repSTX.LargeImages = Me.imageCollection2
        Me.repSTX.Name = "repSTX"
        Me.repSTX.SmallImages = Me.imageCollection2
        '
        'imageCollection2
        '
        Me.imageCollection2.ImageSize = New System.Drawing.Size(13, 11)
        Me.imageCollection2.ImageStream = CType(resources.GetObject("imageCollection2.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.imageCollection2.Images.SetKeyName(0, "ArwDwnRed16.png")
        Me.imageCollection2.Images.SetKeyName(1, "sabit.gif")
        Me.imageCollection2.Images.SetKeyName(2, "ArwUpGreen16.png")
        Me.imageCollection2.Images.SetKeyName(3, "WrngRed16.png")
        '
        'colSymbol1
        '
        Me.colSymbol1.AppearanceHeader.Options.UseTextOptions = True
        Me.colSymbol1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSymbol1.Caption = "Symbol"
        Me.colSymbol1.FieldName = "Symbol"
        Me.colSymbol1.Name = "colSymbol1"
        Me.colSymbol1.OptionsColumn.AllowMove = False
        Me.colSymbol1.OptionsColumn.AllowShowHide = False
        Me.colSymbol1.OptionsColumn.AllowSize = False
        Me.colSymbol1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colSymbol1.OptionsColumn.FixedWidth = True
        Me.colSymbol1.OptionsColumn.ReadOnly = True
        Me.colSymbol1.OptionsColumn.ShowInCustomizationForm = False
        Me.colSymbol1.Visible = True
        Me.colSymbol1.VisibleIndex = 5
        Me.colSymbol1.Width = 65
        '
        'colAlertH1
        '
        Me.colAlertH1.AppearanceHeader.Options.UseTextOptions = True
        Me.colAlertH1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAlertH1.Caption = "Alert"
        Me.colAlertH1.ColumnEdit = Me.repAlertX
        Me.colAlertH1.FieldName = "AlertH"
        Me.colAlertH1.Name = "colAlertH1"
        Me.colAlertH1.OptionsColumn.AllowMove = False
        Me.colAlertH1.OptionsColumn.AllowShowHide = False
        Me.colAlertH1.OptionsColumn.AllowSize = False
        Me.colAlertH1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colAlertH1.OptionsColumn.FixedWidth = True
        Me.colAlertH1.OptionsColumn.ReadOnly = True
        Me.colAlertH1.OptionsColumn.ShowCaption = False
        Me.colAlertH1.OptionsColumn.ShowInCustomizationForm = False
        Me.colAlertH1.Visible = True
        Me.colAlertH1.VisibleIndex = 6
        Me.colAlertH1.Width = 20
        '
        'repAlertX
        '
        Me.repAlertX.AutoHeight = False
        Me.repAlertX.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.repAlertX.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {ImageComboBoxItem5, ImageComboBoxItem6, ImageComboBoxItem7})
        Me.repAlertX.LargeImages = Me.imageCollection3
        Me.repAlertX.Name = "repAlertX"
        Me.repAlertX.SmallImages = Me.imageCollection3
        '
        'imageCollection3
        '
        Me.imageCollection3.ImageStream = CType(resources.GetObject("imageCollection3.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.imageCollection3.Images.SetKeyName(0, "BellBlack16.png")
        Me.imageCollection3.Images.SetKeyName(1, "BellRed16.png")
        '
        'colDescription1
        '
        Me.colDescription1.AppearanceHeader.Options.UseTextOptions = True
        Me.colDescription1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDescription1.Caption = "Description"
        Me.colDescription1.FieldName = "Description"
        Me.colDescription1.Name = "colDescription1"
        Me.colDescription1.OptionsColumn.FixedWidth = True
        Me.colDescription1.OptionsColumn.ReadOnly = True
        Me.colDescription1.Visible = True
        Me.colDescription1.VisibleIndex = 7
        Me.colDescription1.Width = 80
        '
        'colQuantity1
        '
        Me.colQuantity1.AppearanceHeader.Options.UseTextOptions = True
        Me.colQuantity1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colQuantity1.Caption = "Quantity"
        Me.colQuantity1.DisplayFormat.FormatString = "n2"
        Me.colQuantity1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colQuantity1.FieldName = "Quantity"
        Me.colQuantity1.Name = "colQuantity1"
        Me.colQuantity1.OptionsColumn.FixedWidth = True
        Me.colQuantity1.OptionsColumn.ReadOnly = True
        Me.colQuantity1.Visible = True
        Me.colQuantity1.VisibleIndex = 8
        Me.colQuantity1.Width = 65
        '
        'colCost1
        '
        Me.colCost1.AppearanceHeader.Options.UseTextOptions = True
        Me.colCost1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCost1.Caption = "Avg.Cost"
        Me.colCost1.DisplayFormat.FormatString = "n2"
        Me.colCost1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCost1.FieldName = "Cost"
        Me.colCost1.Name = "colCost1"
        Me.colCost1.OptionsColumn.FixedWidth = True
        Me.colCost1.OptionsColumn.ReadOnly = True
        Me.colCost1.Visible = True
        Me.colCost1.VisibleIndex = 9
        Me.colCost1.Width = 65
        '
        'colCostT1
        '
        Me.colCostT1.AppearanceHeader.Options.UseTextOptions = True
        Me.colCostT1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCostT1.Caption = "Cost"
        Me.colCostT1.DisplayFormat.FormatString = "n2"
        Me.colCostT1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCostT1.FieldName = "CostT"
        Me.colCostT1.Name = "colCostT1"
        Me.colCostT1.OptionsColumn.FixedWidth = True
        Me.colCostT1.OptionsColumn.ReadOnly = True
        Me.colCostT1.Visible = True
        Me.colCostT1.VisibleIndex = 10
        '
        'colPrice1
        '
        Me.colPrice1.AppearanceHeader.Options.UseTextOptions = True
        Me.colPrice1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPrice1.Caption = "Price"
        Me.colPrice1.DisplayFormat.FormatString = "n2"
        Me.colPrice1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPrice1.FieldName = "Price"
        Me.colPrice1.Name = "colPrice1"
        Me.colPrice1.OptionsColumn.FixedWidth = True
        Me.colPrice1.OptionsColumn.ReadOnly = True
        Me.colPrice1.Visible = True
        Me.colPrice1.VisibleIndex = 11
        Me.colPrice1.Width = 65
        '
        'colValue1
        '
        Me.colValue1.AppearanceHeader.Options.UseTextOptions = True
        Me.colValue1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colValue1.Caption = "Mkt Value"
        Me.colValue1.DisplayFormat.FormatString = "n2"
        Me.colValue1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colValue1.FieldName = "Value"
        Me.colValue1.Name = "colValue1"
        Me.colValue1.OptionsColumn.FixedWidth = True
        Me.colValue1.OptionsColumn.ReadOnly = True
        Me.colValue1.Visible = True
        Me.colValue1.VisibleIndex = 12
        Me.colValue1.Width = 65
        '
        'colAccInt1
        '
        Me.colAccInt1.AppearanceHeader.Options.UseTextOptions = True
        Me.colAccInt1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAccInt1.Caption = "Accrued Int"
        Me.colAccInt1.DisplayFormat.FormatString = "n2"
        Me.colAccInt1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAccInt1.FieldName = "AccInt"
        Me.colAccInt1.Name = "colAccInt1"
        Me.colAccInt1.OptionsColumn.FixedWidth = True
        Me.colAccInt1.OptionsColumn.ReadOnly = True
        Me.colAccInt1.Visible = True
        Me.colAccInt1.VisibleIndex = 13
        Me.colAccInt1.Width = 70
        '
        'colCurrency1
        '
        Me.colCurrency1.AppearanceHeader.Options.UseTextOptions = True
        Me.colCurrency1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCurrency1.Caption = "Currency"
        Me.colCurrency1.FieldName = "Currency"
        Me.colCurrency1.Name = "colCurrency1"
        Me.colCurrency1.OptionsColumn.FixedWidth = True
        Me.colCurrency1.OptionsColumn.ReadOnly = True
        Me.colCurrency1.Visible = True
        Me.colCurrency1.VisibleIndex = 14
        Me.colCurrency1.Width = 40
        '
        'colXRate1
        '
        Me.colXRate1.AppearanceHeader.Options.UseTextOptions = True
        Me.colXRate1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colXRate1.Caption = "X-Rate"
        Me.colXRate1.DisplayFormat.FormatString = "n4"
        Me.colXRate1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colXRate1.FieldName = "XRate"
        Me.colXRate1.Name = "colXRate1"
        Me.colXRate1.OptionsColumn.FixedWidth = True
        Me.colXRate1.OptionsColumn.ReadOnly = True
        Me.colXRate1.Visible = True
        Me.colXRate1.VisibleIndex = 15
        Me.colXRate1.Width = 60
        '
        'colBaseCost1
        '
        Me.colBaseCost1.AppearanceHeader.Options.UseTextOptions = True
        Me.colBaseCost1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBaseCost1.Caption = "Base Cost"
        Me.colBaseCost1.DisplayFormat.FormatString = "n2"
        Me.colBaseCost1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBaseCost1.FieldName = "BaseCost"
        Me.colBaseCost1.Name = "colBaseCost1"
        Me.colBaseCost1.OptionsColumn.FixedWidth = True
        Me.colBaseCost1.OptionsColumn.ReadOnly = True
        Me.colBaseCost1.Visible = True
        Me.colBaseCost1.VisibleIndex = 16
        '
        'colBaseValue1
        '
        Me.colBaseValue1.AppearanceHeader.Options.UseTextOptions = True
        Me.colBaseValue1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBaseValue1.Caption = "Base Mkt Value"
        Me.colBaseValue1.DisplayFormat.FormatString = "n2"
        Me.colBaseValue1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBaseValue1.FieldName = "BaseValue"
        Me.colBaseValue1.Name = "colBaseValue1"
        Me.colBaseValue1.OptionsColumn.FixedWidth = True
        Me.colBaseValue1.OptionsColumn.ReadOnly = True
        Me.colBaseValue1.Visible = True
        Me.colBaseValue1.VisibleIndex = 17
        Me.colBaseValue1.Width = 80
        '
        'colCurrentP1
        '
        Me.colCurrentP1.AppearanceHeader.Options.UseTextOptions = True
        Me.colCurrentP1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCurrentP1.Caption = "% Current"
        Me.colCurrentP1.DisplayFormat.FormatString = "{0:n2}%"
        Me.colCurrentP1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCurrentP1.FieldName = "CurrentP"
        Me.colCurrentP1.Name = "colCurrentP1"
        Me.colCurrentP1.OptionsColumn.FixedWidth = True
        Me.colCurrentP1.OptionsColumn.ReadOnly = True
        Me.colCurrentP1.Visible = True
        Me.colCurrentP1.VisibleIndex = 18
        Me.colCurrentP1.Width = 70
        '
        'colXRSource1
        '
        Me.colXRSource1.AppearanceHeader.Options.UseTextOptions = True
        Me.colXRSource1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colXRSource1.FieldName = "XRSource"
        Me.colXRSource1.Name = "colXRSource1"
        Me.colXRSource1.OptionsColumn.FixedWidth = True
        Me.colXRSource1.OptionsColumn.ReadOnly = True
        Me.colXRSource1.Width = 100
        '
        'colPrSource1
        '
        Me.colPrSource1.AppearanceHeader.Options.UseTextOptions = True
        Me.colPrSource1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPrSource1.FieldName = "PrSource"
        Me.colPrSource1.Name = "colPrSource1"
        Me.colPrSource1.OptionsColumn.FixedWidth = True
        Me.colPrSource1.OptionsColumn.ReadOnly = True
        Me.colPrSource1.Width = 100
        '
        'colGainS
        '
        Me.colGainS.AppearanceHeader.Options.UseTextOptions = True
        Me.colGainS.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colGainS.Caption = "Gain"
        Me.colGainS.DisplayFormat.FormatString = "n2"
        Me.colGainS.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGainS.FieldName = "Gain"
        Me.colGainS.Name = "colGainS"
        Me.colGainS.OptionsColumn.FixedWidth = True
        Me.colGainS.OptionsColumn.ReadOnly = True
        Me.colGainS.Visible = True
        Me.colGainS.VisibleIndex = 19
        Me.colGainS.Width = 70
        '
        'colGainPS
        '
        Me.colGainPS.AppearanceHeader.Options.UseTextOptions = True
        Me.colGainPS.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colGainPS.Caption = "% Gain"
        Me.colGainPS.DisplayFormat.FormatString = "{0:n2}%"
        Me.colGainPS.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGainPS.FieldName = "GainP"
        Me.colGainPS.Name = "colGainPS"
        Me.colGainPS.OptionsColumn.FixedWidth = True
        Me.colGainPS.OptionsColumn.ReadOnly = True
        Me.colGainPS.Visible = True
        Me.colGainPS.VisibleIndex = 20
        Me.colGainPS.Width = 70
        '
        'grdPX
        '
        Me.grdPX.DataSource = Me.TblPositionGBindingSource
        Me.grdPX.Dock = System.Windows.Forms.DockStyle.Fill
        GridLevelNode4.LevelTemplate = Me.gvPXS
        GridLevelNode4.RelationName = "tblPositionG_tblPosition"
        Me.grdPX.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode4})
        Me.grdPX.Location = New System.Drawing.Point(0, 0)
        Me.grdPX.MainView = Me.gvPX
        Me.grdPX.Name = "grdPX"
        Me.grdPX.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repSTX, Me.repAlertX})
        Me.grdPX.Size = New System.Drawing.Size(1277, 434)
        Me.grdPX.TabIndex = 2
        Me.grdPX.ToolTipController = Me.ToolTipController1
        Me.grdPX.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvPX, Me.gvPXS})
        '
        'TblPositionGBindingSource
        '
        Me.TblPositionGBindingSource.DataMember = "tblPositionG"
        Me.TblPositionGBindingSource.DataSource = Me.DsPos
        '
        'DsPos
        '
        Me.DsPos.DataSetName = "dsPos"
        Me.DsPos.EnforceConstraints = False
        Me.DsPos.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'gvPX
        '
        Me.gvPX.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvPX.Appearance.FooterPanel.Options.UseFont = True
        Me.gvPX.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colGID, Me.colPortfolio, Me.colType1, Me.colSector1, Me.colSize1, Me.colPrStatus, Me.colSymbol, Me.colAlertH, Me.colDescription, Me.colQuantity, Me.colCost, Me.colCostT, Me.colPrice, Me.colValue, Me.colAccInt, Me.colCurrency, Me.colXRate, Me.colBaseCost, Me.colBaseValue, Me.colCurrentP, Me.colXRSource, Me.colPrSource, Me.colGain, Me.colGainP})
        Me.gvPX.GridControl = Me.grdPX
        Me.gvPX.GroupCount = 1
        Me.gvPX.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.gvPX.GroupFormat = "{1}"
        Me.gvPX.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Max, "Type", Me.colDescription, "{0}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BaseValue", Me.colBaseValue, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CurrentP", Me.colCurrentP, "{0:n2}%"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.None, "", Nothing, ""), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Gain", Me.colGain, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GainP", Me.colGainP, "{0:n2}%"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BaseCost", Me.colBaseCost, "{0:n2}")})
        Me.gvPX.Name = "gvPX"
        Me.gvPX.OptionsBehavior.AutoExpandAllGroups = True
        Me.gvPX.OptionsCustomization.AllowFilter = False
        Me.gvPX.OptionsCustomization.AllowGroup = False
        Me.gvPX.OptionsDetail.AllowZoomDetail = False
        Me.gvPX.OptionsDetail.ShowDetailTabs = False
        Me.gvPX.OptionsView.ColumnAutoWidth = False
        Me.gvPX.OptionsView.ShowFooter = True
        Me.gvPX.OptionsView.ShowGroupedColumns = True
        Me.gvPX.OptionsView.ShowGroupPanel = False
        Me.gvPX.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colType1, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colGID
        '
        Me.colGID.AppearanceHeader.Options.UseTextOptions = True
        Me.colGID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colGID.FieldName = "GID"
        Me.colGID.Name = "colGID"
        Me.colGID.OptionsColumn.AllowShowHide = False
        Me.colGID.OptionsColumn.FixedWidth = True
        Me.colGID.OptionsColumn.ReadOnly = True
        Me.colGID.OptionsColumn.ShowInCustomizationForm = False
        '
        'colPortfolio
        '
        Me.colPortfolio.AppearanceHeader.Options.UseTextOptions = True
        Me.colPortfolio.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPortfolio.Caption = "Portfolio"
        Me.colPortfolio.FieldName = "Portfolio"
        Me.colPortfolio.Name = "colPortfolio"
        Me.colPortfolio.OptionsColumn.FixedWidth = True
        Me.colPortfolio.OptionsColumn.ReadOnly = True
        Me.colPortfolio.Visible = True
        Me.colPortfolio.VisibleIndex = 0
        Me.colPortfolio.Width = 77
        '
        'colType1
        '
        Me.colType1.AppearanceHeader.Options.UseTextOptions = True
        Me.colType1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colType1.Caption = "Type"
        Me.colType1.FieldName = "Type"
        Me.colType1.Name = "colType1"
        Me.colType1.OptionsColumn.FixedWidth = True
        Me.colType1.OptionsColumn.ReadOnly = True
        Me.colType1.Visible = True
        Me.colType1.VisibleIndex = 1
        '
        'colSector1
        '
        Me.colSector1.AppearanceHeader.Options.UseTextOptions = True
        Me.colSector1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSector1.Caption = "Sector"
        Me.colSector1.FieldName = "Sector"
        Me.colSector1.Name = "colSector1"
        Me.colSector1.OptionsColumn.FixedWidth = True
        Me.colSector1.OptionsColumn.ReadOnly = True
        Me.colSector1.Visible = True
        Me.colSector1.VisibleIndex = 2
        Me.colSector1.Width = 90
        '
        'colSize1
        '
        Me.colSize1.AppearanceHeader.Options.UseTextOptions = True
        Me.colSize1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSize1.Caption = "Size"
        Me.colSize1.FieldName = "Size"
        Me.colSize1.Name = "colSize1"
        Me.colSize1.OptionsColumn.FixedWidth = True
        Me.colSize1.OptionsColumn.ReadOnly = True
        Me.colSize1.Visible = True
        Me.colSize1.VisibleIndex = 3
        Me.colSize1.Width = 50
        '
        'colPrStatus
        '
        Me.colPrStatus.AppearanceHeader.Options.UseTextOptions = True
        Me.colPrStatus.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPrStatus.Caption = "Status"
        Me.colPrStatus.ColumnEdit = Me.repSTX
        Me.colPrStatus.FieldName = "PrStatus"
        Me.colPrStatus.Name = "colPrStatus"
        Me.colPrStatus.OptionsColumn.AllowMove = False
        Me.colPrStatus.OptionsColumn.AllowShowHide = False
        Me.colPrStatus.OptionsColumn.AllowSize = False
        Me.colPrStatus.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colPrStatus.OptionsColumn.FixedWidth = True
        Me.colPrStatus.OptionsColumn.ReadOnly = True
        Me.colPrStatus.OptionsColumn.ShowCaption = False
        Me.colPrStatus.OptionsColumn.ShowInCustomizationForm = False
        Me.colPrStatus.Visible = True
        Me.colPrStatus.VisibleIndex = 4
        Me.colPrStatus.Width = 20
        '
        'colSymbol
        '
        Me.colSymbol.AppearanceHeader.Options.UseTextOptions = True
        Me.colSymbol.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSymbol.Caption = "Symbol"
        Me.colSymbol.FieldName = "Symbol"
        Me.colSymbol.Name = "colSymbol"
        Me.colSymbol.OptionsColumn.AllowMove = False
        Me.colSymbol.OptionsColumn.AllowShowHide = False
        Me.colSymbol.OptionsColumn.AllowSize = False
        Me.colSymbol.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colSymbol.OptionsColumn.FixedWidth = True
        Me.colSymbol.OptionsColumn.ReadOnly = True
        Me.colSymbol.OptionsColumn.ShowInCustomizationForm = False
        Me.colSymbol.Visible = True
        Me.colSymbol.VisibleIndex = 5
        Me.colSymbol.Width = 65
        '
        'colAlertH
        '
        Me.colAlertH.AppearanceHeader.Options.UseTextOptions = True
        Me.colAlertH.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAlertH.Caption = "Alert"
        Me.colAlertH.ColumnEdit = Me.repAlertX
        Me.colAlertH.FieldName = "AlertH"
        Me.colAlertH.Name = "colAlertH"
        Me.colAlertH.OptionsColumn.AllowMove = False
        Me.colAlertH.OptionsColumn.AllowShowHide = False
        Me.colAlertH.OptionsColumn.AllowSize = False
        Me.colAlertH.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colAlertH.OptionsColumn.FixedWidth = True
        Me.colAlertH.OptionsColumn.ReadOnly = True
        Me.colAlertH.OptionsColumn.ShowCaption = False
        Me.colAlertH.OptionsColumn.ShowInCustomizationForm = False
        Me.colAlertH.Visible = True
        Me.colAlertH.VisibleIndex = 6
        Me.colAlertH.Width = 20
        '
        'colDescription
        '
        Me.colDescription.AppearanceHeader.Options.UseTextOptions = True
        Me.colDescription.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDescription.Caption = "Description"
        Me.colDescription.FieldName = "Description"
        Me.colDescription.Name = "colDescription"
        Me.colDescription.OptionsColumn.FixedWidth = True
        Me.colDescription.OptionsColumn.ReadOnly = True
        Me.colDescription.Visible = True
        Me.colDescription.VisibleIndex = 7
        Me.colDescription.Width = 90
        '
        'colQuantity
        '
        Me.colQuantity.AppearanceHeader.Options.UseTextOptions = True
        Me.colQuantity.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colQuantity.Caption = "Quantity"
        Me.colQuantity.DisplayFormat.FormatString = "n2"
        Me.colQuantity.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colQuantity.FieldName = "Quantity"
        Me.colQuantity.Name = "colQuantity"
        Me.colQuantity.OptionsColumn.FixedWidth = True
        Me.colQuantity.OptionsColumn.ReadOnly = True
        Me.colQuantity.Visible = True
        Me.colQuantity.VisibleIndex = 8
        Me.colQuantity.Width = 60
        '
        'colCost
        '
        Me.colCost.AppearanceHeader.Options.UseTextOptions = True
        Me.colCost.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCost.Caption = "Avg.Cost"
        Me.colCost.DisplayFormat.FormatString = "n2"
        Me.colCost.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCost.FieldName = "Cost"
        Me.colCost.Name = "colCost"
        Me.colCost.OptionsColumn.FixedWidth = True
        Me.colCost.OptionsColumn.ReadOnly = True
        Me.colCost.Visible = True
        Me.colCost.VisibleIndex = 9
        Me.colCost.Width = 60
        '
        'colCostT
        '
        Me.colCostT.AppearanceHeader.Options.UseTextOptions = True
        Me.colCostT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCostT.Caption = "Cost"
        Me.colCostT.DisplayFormat.FormatString = "n2"
        Me.colCostT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCostT.FieldName = "CostT"
        Me.colCostT.Name = "colCostT"
        Me.colCostT.OptionsColumn.FixedWidth = True
        Me.colCostT.OptionsColumn.ReadOnly = True
        Me.colCostT.Visible = True
        Me.colCostT.VisibleIndex = 10
        Me.colCostT.Width = 60
        '
        'colPrice
        '
        Me.colPrice.AppearanceHeader.Options.UseTextOptions = True
        Me.colPrice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPrice.Caption = "Mkt Prc"
        Me.colPrice.DisplayFormat.FormatString = "n2"
        Me.colPrice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPrice.FieldName = "Price"
        Me.colPrice.Name = "colPrice"
        Me.colPrice.OptionsColumn.FixedWidth = True
        Me.colPrice.OptionsColumn.ReadOnly = True
        Me.colPrice.Visible = True
        Me.colPrice.VisibleIndex = 11
        Me.colPrice.Width = 60
        '
        'colValue
        '
        Me.colValue.AppearanceHeader.Options.UseTextOptions = True
        Me.colValue.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colValue.Caption = "Mkt Value"
        Me.colValue.DisplayFormat.FormatString = "n2"
        Me.colValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colValue.FieldName = "Value"
        Me.colValue.Name = "colValue"
        Me.colValue.OptionsColumn.FixedWidth = True
        Me.colValue.OptionsColumn.ReadOnly = True
        Me.colValue.Visible = True
        Me.colValue.VisibleIndex = 12
        Me.colValue.Width = 70
        '
        'colAccInt
        '
        Me.colAccInt.AppearanceHeader.Options.UseTextOptions = True
        Me.colAccInt.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colAccInt.Caption = "Accrued Int"
        Me.colAccInt.DisplayFormat.FormatString = "n2"
        Me.colAccInt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colAccInt.FieldName = "AccInt"
        Me.colAccInt.Name = "colAccInt"
        Me.colAccInt.OptionsColumn.FixedWidth = True
        Me.colAccInt.OptionsColumn.ReadOnly = True
        Me.colAccInt.Visible = True
        Me.colAccInt.VisibleIndex = 13
        Me.colAccInt.Width = 70
        '
        'colCurrency
        '
        Me.colCurrency.AppearanceHeader.Options.UseTextOptions = True
        Me.colCurrency.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCurrency.Caption = "Currency"
        Me.colCurrency.FieldName = "Currency"
        Me.colCurrency.Name = "colCurrency"
        Me.colCurrency.OptionsColumn.FixedWidth = True
        Me.colCurrency.OptionsColumn.ReadOnly = True
        Me.colCurrency.Visible = True
        Me.colCurrency.VisibleIndex = 14
        Me.colCurrency.Width = 50
        '
        'colXRate
        '
        Me.colXRate.AppearanceHeader.Options.UseTextOptions = True
        Me.colXRate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colXRate.Caption = "X-Rate"
        Me.colXRate.DisplayFormat.FormatString = "n4"
        Me.colXRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colXRate.FieldName = "XRate"
        Me.colXRate.Name = "colXRate"
        Me.colXRate.OptionsColumn.FixedWidth = True
        Me.colXRate.OptionsColumn.ReadOnly = True
        Me.colXRate.Visible = True
        Me.colXRate.VisibleIndex = 15
        Me.colXRate.Width = 60
        '
        'colBaseCost
        '
        Me.colBaseCost.AppearanceHeader.Options.UseTextOptions = True
        Me.colBaseCost.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBaseCost.Caption = "Base Cost"
        Me.colBaseCost.DisplayFormat.FormatString = "n2"
        Me.colBaseCost.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBaseCost.FieldName = "BaseCost"
        Me.colBaseCost.Name = "colBaseCost"
        Me.colBaseCost.OptionsColumn.FixedWidth = True
        Me.colBaseCost.OptionsColumn.ReadOnly = True
        Me.colBaseCost.SummaryItem.DisplayFormat = "{0:n2}"
        Me.colBaseCost.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colBaseCost.Visible = True
        Me.colBaseCost.VisibleIndex = 16
        Me.colBaseCost.Width = 80
        '
        'colBaseValue
        '
        Me.colBaseValue.AppearanceHeader.Options.UseTextOptions = True
        Me.colBaseValue.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBaseValue.Caption = "Base Mkt Value"
        Me.colBaseValue.DisplayFormat.FormatString = "n2"
        Me.colBaseValue.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBaseValue.FieldName = "BaseValue"
        Me.colBaseValue.Name = "colBaseValue"
        Me.colBaseValue.OptionsColumn.FixedWidth = True
        Me.colBaseValue.OptionsColumn.ReadOnly = True
        Me.colBaseValue.SummaryItem.DisplayFormat = "{0:n2}"
        Me.colBaseValue.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colBaseValue.Visible = True
        Me.colBaseValue.VisibleIndex = 17
        Me.colBaseValue.Width = 80
        '
        'colCurrentP
        '
        Me.colCurrentP.AppearanceHeader.Options.UseTextOptions = True
        Me.colCurrentP.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCurrentP.Caption = "% Current"
        Me.colCurrentP.DisplayFormat.FormatString = "{0:n2}%"
        Me.colCurrentP.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCurrentP.FieldName = "CurrentP"
        Me.colCurrentP.Name = "colCurrentP"
        Me.colCurrentP.OptionsColumn.FixedWidth = True
        Me.colCurrentP.OptionsColumn.ReadOnly = True
        Me.colCurrentP.SummaryItem.DisplayFormat = "100%"
        Me.colCurrentP.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colCurrentP.Visible = True
        Me.colCurrentP.VisibleIndex = 18
        Me.colCurrentP.Width = 70
        '
        'colXRSource
        '
        Me.colXRSource.AppearanceHeader.Options.UseTextOptions = True
        Me.colXRSource.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colXRSource.Caption = "XR Source"
        Me.colXRSource.FieldName = "XRSource"
        Me.colXRSource.Name = "colXRSource"
        Me.colXRSource.OptionsColumn.FixedWidth = True
        Me.colXRSource.OptionsColumn.ReadOnly = True
        Me.colXRSource.Width = 100
        '
        'colPrSource
        '
        Me.colPrSource.AppearanceHeader.Options.UseTextOptions = True
        Me.colPrSource.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colPrSource.Caption = "Pr Source"
        Me.colPrSource.FieldName = "PrSource"
        Me.colPrSource.Name = "colPrSource"
        Me.colPrSource.OptionsColumn.FixedWidth = True
        Me.colPrSource.OptionsColumn.ReadOnly = True
        Me.colPrSource.Width = 100
        '
        'colGain
        '
        Me.colGain.AppearanceHeader.Options.UseTextOptions = True
        Me.colGain.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colGain.Caption = "Gain"
        Me.colGain.DisplayFormat.FormatString = "n2"
        Me.colGain.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGain.FieldName = "Gain"
        Me.colGain.Name = "colGain"
        Me.colGain.OptionsColumn.FixedWidth = True
        Me.colGain.OptionsColumn.ReadOnly = True
        Me.colGain.SummaryItem.DisplayFormat = "{0:n2}"
        Me.colGain.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colGain.Visible = True
        Me.colGain.VisibleIndex = 19
        Me.colGain.Width = 70
        '
        'colGainP
        '
        Me.colGainP.Caption = "% Gain"
        Me.colGainP.DisplayFormat.FormatString = "{0:n2}%"
        Me.colGainP.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colGainP.FieldName = "GainP"
        Me.colGainP.Name = "colGainP"
        Me.colGainP.OptionsColumn.FixedWidth = True
        Me.colGainP.OptionsColumn.ReadOnly = True
        Me.colGainP.SummaryItem.DisplayFormat = "{0:n2} %"
        Me.colGainP.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colGainP.Visible = True
        Me.colGainP.VisibleIndex = 20
        Me.colGainP.Width = 70
        '
        'ChartControl1
        '
        Me.ChartControl1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ChartControl1.DataAdapter = Me.VGraph1TableAdapter
        Me.ChartControl1.DataSource = Me.VGraph1BindingSource
        SimpleDiagram3D1.RotationMatrixSerializable = "1;0;0;0;0;0.5;-0.866025403784439;0;0;0.866025403784439;0.5;0;0;0;0;1"
        Me.ChartControl1.Diagram = SimpleDiagram3D1
        Me.ChartControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ChartControl1.Legend.MarkerSize = New System.Drawing.Size(10, 8)
        Me.ChartControl1.Legend.Visible = False
        Me.ChartControl1.Location = New System.Drawing.Point(2, 207)
        Me.ChartControl1.Name = "ChartControl1"
        Series1.ArgumentDataMember = "[Type]"
        Series1.DataFilters.ClearAndAddRange(New DevExpress.XtraCharts.DataFilter() {New DevExpress.XtraCharts.DataFilter("[CurrentP]", "System.Decimal", DevExpress.XtraCharts.DataFilterCondition.GreaterThan, New Decimal(New Integer() {0, 0, 0, 0}))})
        Pie3DSeriesLabel5.LineVisible = True
        Pie3DSeriesLabel5.Position = DevExpress.XtraCharts.PieSeriesLabelPosition.Inside
        Pie3DSeriesLabel5.Visible = False
        Series1.Label = Pie3DSeriesLabel5
        Series1.Name = "Series 1"
        PiePointOptions1.PointView = DevExpress.XtraCharts.PointView.Values
        PiePointOptions1.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Percent
        Series1.PointOptions = PiePointOptions1
        Series1.ValueDataMembersSerializable = "[CurrentP]"
        Series1.View = Pie3DSeriesView2
        Me.ChartControl1.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1}
        Pie3DSeriesLabel4.LineVisible = True
        Me.ChartControl1.SeriesTemplate.Label = Pie3DSeriesLabel4
        Me.ChartControl1.SeriesTemplate.View = Pie3DSeriesView3
        Me.ChartControl1.Size = New System.Drawing.Size(240, 134)
        Me.ChartControl1.TabIndex = 3
        ChartTitle4.Font = New System.Drawing.Font("Tahoma", 8.0!)
        ChartTitle4.Text = "Asset Allocation"
        Me.ChartControl1.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle4})
        Me.ToolTipController1.SetToolTip(Me.ChartControl1, "D-Click to Enlarge")
        '
        'VGraph1TableAdapter
        '
        Me.VGraph1TableAdapter.ClearBeforeFill = True
        '
        'VGraph1BindingSource
        '
        Me.VGraph1BindingSource.DataMember = "vGraph1"
        Me.VGraph1BindingSource.DataSource = Me.DsG1
        '
        'DsG1
        '
        Me.DsG1.DataSetName = "dsG1"
        Me.DsG1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ChartControl2
        '
        Me.ChartControl2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ChartControl2.DataAdapter = Me.VG2TableAdapter
        Me.ChartControl2.DataSource = Me.DsG2.vG2
        XyDiagram1.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram1.AxisX.Range.SideMarginsEnabled = True
        XyDiagram1.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram1.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram1.AxisY.Range.SideMarginsEnabled = True
        XyDiagram1.AxisY.VisibleInPanesSerializable = "-1"
        XyDiagram1.Rotated = True
        Me.ChartControl2.Diagram = XyDiagram1
        Me.ChartControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ChartControl2.Legend.MarkerSize = New System.Drawing.Size(10, 8)
        Me.ChartControl2.Legend.Visible = False
        Me.ChartControl2.Location = New System.Drawing.Point(2, 341)
        Me.ChartControl2.Name = "ChartControl2"
        Series3.ArgumentDataMember = "[Type]"
        SideBySideBarSeriesLabel1.LineVisible = True
        SideBySideBarSeriesLabel1.Visible = False
        Series3.Label = SideBySideBarSeriesLabel1
        Series3.Name = "Series 1"
        PointOptions1.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Percent
        PointOptions1.ValueNumericOptions.Precision = 0
        Series3.PointOptions = PointOptions1
        Series3.ValueDataMembersSerializable = "[CP]"
        SideBySideBarSeriesView2.Color = System.Drawing.Color.Lime
        SideBySideBarSeriesView2.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Solid
        Series3.View = SideBySideBarSeriesView2
        Series2.ArgumentDataMember = "[Type]"
        SideBySideBarSeriesLabel2.LineVisible = True
        SideBySideBarSeriesLabel2.Visible = False
        Series2.Label = SideBySideBarSeriesLabel2
        Series2.Name = "Series 2"
        PointOptions2.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Percent
        PointOptions2.ValueNumericOptions.Precision = 0
        Series2.PointOptions = PointOptions2
        Series2.ValueDataMembersSerializable = "[TP]"
        SideBySideBarSeriesView3.Color = System.Drawing.Color.Red
        SideBySideBarSeriesView3.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Solid
        Series2.View = SideBySideBarSeriesView3
        Me.ChartControl2.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series3, Series2}
        SideBySideBarSeriesLabel3.LineVisible = True
        Me.ChartControl2.SeriesTemplate.Label = SideBySideBarSeriesLabel3
        Me.ChartControl2.Size = New System.Drawing.Size(240, 153)
        Me.ChartControl2.TabIndex = 4
        ChartTitle5.Font = New System.Drawing.Font("Tahoma", 8.0!)
        ChartTitle5.Text = "Targets vs Currents"
        Me.ChartControl2.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle5})
        Me.ToolTipController1.SetToolTip(Me.ChartControl2, "D-Click to Enlarge")
        '
        'VG2TableAdapter
        '
        Me.VG2TableAdapter.ClearBeforeFill = True
        '
        'DsG2
        '
        Me.DsG2.DataSetName = "dsG2"
        Me.DsG2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ChartControl3
        '
        Me.ChartControl3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ChartControl3.DataAdapter = Me.VGraph1TableAdapter
        Me.ChartControl3.DataSource = Me.VMCABindingSource
        SimpleDiagram3D2.RotationMatrixSerializable = "1;0;0;0;0;0.5;-0.866025403784439;0;0;0.866025403784439;0.5;0;0;0;0;1"
        Me.ChartControl3.Diagram = SimpleDiagram3D2
        Me.ChartControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.ChartControl3.Legend.Visible = False
        Me.ChartControl3.Location = New System.Drawing.Point(2, 2)
        Me.ChartControl3.Name = "ChartControl3"
        Series4.ArgumentDataMember = "[Currency]"
        Pie3DSeriesLabel1.LineVisible = True
        Pie3DSeriesLabel1.Position = DevExpress.XtraCharts.PieSeriesLabelPosition.Inside
        Series4.Label = Pie3DSeriesLabel1
        Series4.Name = "Series 1"
        PiePointOptions3.PointView = DevExpress.XtraCharts.PointView.ArgumentAndValues
        PiePointOptions3.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Percent
        Series4.PointOptions = PiePointOptions3
        Series4.ValueDataMembersSerializable = "[BVP]"
        Series4.View = Pie3DSeriesView5
        Me.ChartControl3.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series4}
        Me.ChartControl3.SeriesTemplate.ArgumentDataMember = "[Currency]"
        Pie3DSeriesLabel2.LineVisible = True
        Me.ChartControl3.SeriesTemplate.Label = Pie3DSeriesLabel2
        PiePointOptions4.PointView = DevExpress.XtraCharts.PointView.ArgumentAndValues
        Me.ChartControl3.SeriesTemplate.PointOptions = PiePointOptions4
        Me.ChartControl3.SeriesTemplate.ValueDataMembersSerializable = "[BVP]"
        Me.ChartControl3.SeriesTemplate.View = Pie3DSeriesView6
        Me.ChartControl3.Size = New System.Drawing.Size(196, 200)
        Me.ChartControl3.TabIndex = 0
        ChartTitle3.Font = New System.Drawing.Font("Tahoma", 10.0!)
        ChartTitle3.Text = "Multi-Currency Allocation"
        Me.ChartControl3.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle3})
        Me.ToolTipController1.SetToolTip(Me.ChartControl3, "D-Click to Enlarge")
        '
        'VMCABindingSource
        '
        Me.VMCABindingSource.DataMember = "vMCA"
        Me.VMCABindingSource.DataSource = Me.DsMCA
        '
        'DsMCA
        '
        Me.DsMCA.DataSetName = "dsMCA"
        Me.DsMCA.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'gcParameters
        '
        Me.gcParameters.Controls.Add(Me.btnWarn)
        Me.gcParameters.Controls.Add(Me.btnCopyC2T)
        Me.gcParameters.Controls.Add(Me.btnPrint)
        Me.gcParameters.Controls.Add(Me.btnSave)
        Me.gcParameters.Controls.Add(Me.tPFCur)
        Me.gcParameters.Controls.Add(Me.btnMoveT)
        Me.gcParameters.Controls.Add(Me.MetastockUpdate)
        Me.gcParameters.Controls.Add(Me.pStop)
        Me.gcParameters.Controls.Add(Me.pStart)
        Me.gcParameters.Controls.Add(Me.SimpleButton1)
        Me.gcParameters.Controls.Add(Me.btnSH_PF)
        Me.gcParameters.Controls.Add(Me.pTransaction)
        Me.gcParameters.Controls.Add(Me.btnShowMe)
        Me.gcParameters.Controls.Add(Me.LabelControl4)
        Me.gcParameters.Controls.Add(Me.LabelControl3)
        Me.gcParameters.Controls.Add(Me.LabelControl2)
        Me.gcParameters.Controls.Add(Me.pDate)
        Me.gcParameters.Controls.Add(Me.LabelControl1)
        Me.gcParameters.Controls.Add(Me.pSource)
        Me.gcParameters.Controls.Add(Me.pCur)
        Me.gcParameters.Dock = System.Windows.Forms.DockStyle.Top
        Me.gcParameters.Location = New System.Drawing.Point(0, 0)
        Me.gcParameters.Name = "gcParameters"
        Me.gcParameters.ShowCaption = False
        Me.gcParameters.Size = New System.Drawing.Size(1284, 33)
        Me.gcParameters.TabIndex = 0
        Me.gcParameters.Text = "Parameters"
        '
        'btnWarn
        '
        Me.btnWarn.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnWarn.Image = My.Resources.Resources.warn
        Me.btnWarn.Location = New System.Drawing.Point(804, 6)
        Me.btnWarn.Name = "btnWarn"
        Me.btnWarn.Size = New System.Drawing.Size(24, 23)
        Me.btnWarn.TabIndex = 30
        Me.btnWarn.Text = "Please Refresh"
        Me.btnWarn.ToolTip = "Please Refresh"
        Me.btnWarn.Visible = False
        '
        'btnCopyC2T
        '
        Me.btnCopyC2T.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCopyC2T.Enabled = False
        Me.btnCopyC2T.Image = My.Resources.Resources._1273572643_stock_navigator_insert_as_copy__2_
        Me.btnCopyC2T.Location = New System.Drawing.Point(744, 6)
        Me.btnCopyC2T.Name = "btnCopyC2T"
        Me.btnCopyC2T.Size = New System.Drawing.Size(24, 23)
        Me.btnCopyC2T.TabIndex = 29
        Me.btnCopyC2T.Text = "Copy currents to targets"
        Me.btnCopyC2T.ToolTip = "Copy currents to targets"
        '
        'btnPrint
        '
        Me.btnPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrint.Image = My.Resources.Resources._1296725466_print_16x16
        Me.btnPrint.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnPrint.Location = New System.Drawing.Point(864, 6)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(24, 23)
        Me.btnPrint.TabIndex = 28
        Me.btnPrint.ToolTip = "Print Preview"
        '
        'btnSave
        '
        Me.btnSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSave.Image = My.Resources.Resources.save
        Me.btnSave.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnSave.Location = New System.Drawing.Point(834, 6)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(24, 23)
        Me.btnSave.TabIndex = 27
        Me.btnSave.ToolTip = "Save Current Position into Archive"
        '
        'tPFCur
        '
        Me.tPFCur.Location = New System.Drawing.Point(634, 8)
        Me.tPFCur.Name = "tPFCur"
        Me.tPFCur.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.tPFCur.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.tPFCur.Properties.Appearance.Options.UseBackColor = True
        Me.tPFCur.Properties.Appearance.Options.UseForeColor = True
        Me.tPFCur.Properties.Appearance.Options.UseTextOptions = True
        Me.tPFCur.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.tPFCur.Properties.ReadOnly = True
        Me.tPFCur.Size = New System.Drawing.Size(40, 20)
        Me.tPFCur.TabIndex = 26
        Me.tPFCur.TabStop = False
        Me.tPFCur.ToolTip = "Defined system base currency"
        Me.tPFCur.ToolTipTitle = "Base Currency"
        '
        'btnMoveT
        '
        Me.btnMoveT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMoveT.Enabled = False
        Me.btnMoveT.Image = My.Resources.Resources._1327657101_editclear
        Me.btnMoveT.Location = New System.Drawing.Point(714, 6)
        Me.btnMoveT.Name = "btnMoveT"
        Me.btnMoveT.Size = New System.Drawing.Size(24, 23)
        Me.btnMoveT.TabIndex = 25
        Me.btnMoveT.ToolTip = "Clear all targets"
        '
        'MetastockUpdate
        '
        Me.MetastockUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MetastockUpdate.Image = My.Resources.Resources._1310043179_button_ok
        Me.MetastockUpdate.Location = New System.Drawing.Point(308, 6)
        Me.MetastockUpdate.Name = "MetastockUpdate"
        Me.MetastockUpdate.Size = New System.Drawing.Size(24, 23)
        Me.MetastockUpdate.TabIndex = 24
        Me.MetastockUpdate.ToolTip = "Select Import Date"
        Me.MetastockUpdate.Visible = False
        '
        'pStop
        '
        Me.pStop.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pStop.EditValue = My.Resources.Resources.player16x16
        Me.pStop.Location = New System.Drawing.Point(157, 7)
        Me.pStop.Name = "pStop"
        Me.pStop.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pStop.Properties.Appearance.Options.UseBackColor = True
        Me.pStop.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pStop.Size = New System.Drawing.Size(20, 20)
        Me.pStop.TabIndex = 15
        Me.pStop.ToolTip = "Click to Start Update"
        Me.pStop.ToolTipTitle = "Update Paused"
        Me.pStop.Visible = False
        '
        'pStart
        '
        Me.pStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pStart.EditValue = My.Resources.Resources.Stop2_16x16
        Me.pStart.Location = New System.Drawing.Point(157, 7)
        Me.pStart.Name = "pStart"
        Me.pStart.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pStart.Properties.Appearance.Options.UseBackColor = True
        Me.pStart.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pStart.Size = New System.Drawing.Size(20, 20)
        Me.pStart.TabIndex = 14
        Me.pStart.ToolTip = "Click to Stop Update."
        Me.pStart.ToolTipTitle = "Update Running"
        Me.pStart.Visible = False
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SimpleButton1.ImageIndex = 22
        Me.SimpleButton1.ImageList = Me.imageCollection1
        Me.SimpleButton1.Location = New System.Drawing.Point(684, 6)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(24, 23)
        Me.SimpleButton1.TabIndex = 12
        Me.SimpleButton1.ToolTip = "Expand"
        '
        'imageCollection1
        '
        Me.imageCollection1.ImageStream = CType(resources.GetObject("imageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.imageCollection1.Images.SetKeyName(0, "Kaydet.png")
        Me.imageCollection1.Images.SetKeyName(1, "Projects.png")
        Me.imageCollection1.Images.SetKeyName(2, "Refresh.png")
        Me.imageCollection1.Images.SetKeyName(3, "Remove.png")
        Me.imageCollection1.Images.SetKeyName(4, "Undo.png")
        Me.imageCollection1.Images.SetKeyName(5, "Yeni.png")
        Me.imageCollection1.Images.SetKeyName(6, "stop_24x24.png")
        Me.imageCollection1.Images.SetKeyName(7, "KolonSec.PNG")
        Me.imageCollection1.Images.SetKeyName(8, "History.png")
        Me.imageCollection1.Images.SetKeyName(9, "Print_16x16.png")
        Me.imageCollection1.Images.SetKeyName(10, "RollBack_24x24.png")
        Me.imageCollection1.Images.SetKeyName(11, "Copy_16x16.png")
        Me.imageCollection1.Images.SetKeyName(12, "Excel.jpg")
        Me.imageCollection1.Images.SetKeyName(13, "PDF.png")
        Me.imageCollection1.Images.SetKeyName(14, "html.png")
        Me.imageCollection1.Images.SetKeyName(15, "xml.gif")
        Me.imageCollection1.Images.SetKeyName(16, "Contact.jpg")
        Me.imageCollection1.Images.SetKeyName(17, "Rtf.gif")
        Me.imageCollection1.Images.SetKeyName(18, "txt.gif")
        Me.imageCollection1.Images.SetKeyName(19, "export.gif")
        Me.imageCollection1.Images.SetKeyName(20, "Acc.png")
        Me.imageCollection1.Images.SetKeyName(21, "Stock.png")
        Me.imageCollection1.Images.SetKeyName(22, "1310054063_toggle-expand.png")
        Me.imageCollection1.Images.SetKeyName(23, "1310054085_toggle.png")
        '
        'btnSH_PF
        '
        Me.btnSH_PF.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSH_PF.Image = My.Resources.Resources._1311145519_list_go
        Me.btnSH_PF.Location = New System.Drawing.Point(774, 6)
        Me.btnSH_PF.Name = "btnSH_PF"
        Me.btnSH_PF.Size = New System.Drawing.Size(24, 23)
        Me.btnSH_PF.TabIndex = 11
        Me.btnSH_PF.Text = "Hide PFs"
        Me.btnSH_PF.ToolTip = "Hide/Show Portfolios"
        '
        'pTransaction
        '
        Me.pTransaction.EditValue = "Executed Only"
        Me.pTransaction.Location = New System.Drawing.Point(418, 8)
        Me.pTransaction.Name = "pTransaction"
        Me.pTransaction.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.pTransaction.Properties.DropDownRows = 2
        Me.pTransaction.Properties.Items.AddRange(New Object() {"All", "Executed Only"})
        Me.pTransaction.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.pTransaction.Size = New System.Drawing.Size(100, 20)
        Me.pTransaction.TabIndex = 3
        '
        'btnShowMe
        '
        Me.btnShowMe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnShowMe.Location = New System.Drawing.Point(894, 7)
        Me.btnShowMe.Name = "btnShowMe"
        Me.btnShowMe.Size = New System.Drawing.Size(17, 23)
        Me.btnShowMe.TabIndex = 4
        Me.btnShowMe.Text = "Show Me"
        Me.btnShowMe.Visible = False
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(530, 11)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl4.TabIndex = 6
        Me.LabelControl4.Text = "Currency"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(350, 11)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "Transactions"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(19, 11)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Source"
        '
        'pDate
        '
        Me.pDate.EditValue = Nothing
        Me.pDate.Location = New System.Drawing.Point(213, 8)
        Me.pDate.Name = "pDate"
        Me.pDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.pDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.pDate.Size = New System.Drawing.Size(89, 20)
        Me.pDate.TabIndex = 2
        Me.pDate.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(184, 11)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Date"
        Me.LabelControl1.Visible = False
        '
        'pSource
        '
        Me.pSource.EditValue = "Yahoo Finance"
        Me.pSource.Location = New System.Drawing.Point(58, 8)
        Me.pSource.Name = "pSource"
        Me.pSource.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.pSource.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.pSource.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.pSource.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.pSource.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pSource.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.pSource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.pSource.Properties.DropDownRows = 2
        Me.pSource.Properties.Items.AddRange(New Object() {"MetaStock", "Yahoo Finance"})
        Me.pSource.Properties.PopupFormSize = New System.Drawing.Size(100, 0)
        Me.pSource.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.pSource.Size = New System.Drawing.Size(93, 20)
        Me.pSource.TabIndex = 1
        '
        'pCur
        '
        Me.pCur.EditValue = ""
        Me.pCur.Location = New System.Drawing.Point(580, 8)
        Me.pCur.Name = "pCur"
        Me.pCur.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.pCur.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.pCur.Properties.AppearanceDisabled.Options.UseBackColor = True
        Me.pCur.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.pCur.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pCur.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.pCur.Properties.AppearanceReadOnly.BackColor = System.Drawing.Color.White
        Me.pCur.Properties.AppearanceReadOnly.Options.UseBackColor = True
        Me.pCur.Properties.AppearanceReadOnly.Options.UseTextOptions = True
        Me.pCur.Properties.AppearanceReadOnly.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.pCur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.pCur.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.pCur.Size = New System.Drawing.Size(48, 20)
        Me.pCur.TabIndex = 10
        Me.pCur.TabStop = False
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.lstPF)
        Me.GroupControl2.Controls.Add(Me.ChartControl1)
        Me.GroupControl2.Controls.Add(Me.ChartControl2)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl2.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(244, 496)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Portfolios"
        '
        'lstPF
        '
        Me.lstPF.CheckOnClick = True
        Me.lstPF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstPF.Location = New System.Drawing.Point(2, 22)
        Me.lstPF.Name = "lstPF"
        Me.lstPF.Size = New System.Drawing.Size(240, 185)
        Me.lstPF.TabIndex = 0
        '
        'TblTargetsTableAdapter
        '
        Me.TblTargetsTableAdapter.ClearBeforeFill = True
        '
        'DsTargets
        '
        Me.DsTargets.DataSetName = "dsTargets"
        Me.DsTargets.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'xtc
        '
        Me.xtc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xtc.Location = New System.Drawing.Point(0, 33)
        Me.xtc.Name = "xtc"
        Me.xtc.SelectedTabPage = Me.tpPosition
        Me.xtc.Size = New System.Drawing.Size(1284, 463)
        Me.xtc.TabIndex = 2
        Me.xtc.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tpPosition, Me.tpTAA, Me.tpMCA})
        Me.xtc.Visible = False
        '
        'tpPosition
        '
        Me.tpPosition.Controls.Add(Me.grdPX)
        Me.tpPosition.Name = "tpPosition"
        Me.tpPosition.Size = New System.Drawing.Size(1277, 434)
        Me.tpPosition.Text = "Asset Allocation"
        '
        'tpTAA
        '
        Me.tpTAA.Controls.Add(Me.GroupControl5)
        Me.tpTAA.Controls.Add(Me.GroupControl3)
        Me.tpTAA.Name = "tpTAA"
        Me.tpTAA.Size = New System.Drawing.Size(1064, 434)
        Me.tpTAA.Text = "Targeted Asset Allocation"
        '
        'GroupControl5
        '
        Me.GroupControl5.Controls.Add(Me.grdTAT)
        Me.GroupControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl5.Location = New System.Drawing.Point(623, 0)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.ShowCaption = False
        Me.GroupControl5.Size = New System.Drawing.Size(441, 434)
        Me.GroupControl5.TabIndex = 5
        Me.GroupControl5.Text = "GroupControl5"
        '
        'grdTAT
        '
        Me.grdTAT.DataSource = Me.TblTargetsBindingSource
        Me.grdTAT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdTAT.Location = New System.Drawing.Point(2, 2)
        Me.grdTAT.MainView = Me.gvTAT
        Me.grdTAT.Name = "grdTAT"
        Me.grdTAT.Size = New System.Drawing.Size(437, 430)
        Me.grdTAT.TabIndex = 3
        Me.grdTAT.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvTAT})
        '
        'TblTargetsBindingSource
        '
        Me.TblTargetsBindingSource.DataMember = "tblTargets"
        Me.TblTargetsBindingSource.DataSource = Me.DsTargets
        '
        'gvTAT
        '
        Me.gvTAT.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTID, Me.collnkSTID, Me.collnkSectorID, Me.collnkSizeID, Me.colTarget})
        Me.gvTAT.GridControl = Me.grdTAT
        Me.gvTAT.GroupCount = 1
        Me.gvTAT.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.gvTAT.GroupFormat = "{1}"
        Me.gvTAT.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Target", Me.colTarget, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Max, "lnkSTID", Me.collnkSTID, "Total %")})
        Me.gvTAT.Name = "gvTAT"
        Me.gvTAT.OptionsBehavior.AutoExpandAllGroups = True
        Me.gvTAT.OptionsCustomization.AllowFilter = False
        Me.gvTAT.OptionsCustomization.AllowGroup = False
        Me.gvTAT.OptionsView.ColumnAutoWidth = False
        Me.gvTAT.OptionsView.ShowGroupedColumns = True
        Me.gvTAT.OptionsView.ShowGroupPanel = False
        Me.gvTAT.OptionsView.ShowViewCaption = True
        Me.gvTAT.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.collnkSTID, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.gvTAT.ViewCaption = "EDITABLE TARGETS"
        '
        'colTID
        '
        Me.colTID.AppearanceHeader.Options.UseTextOptions = True
        Me.colTID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTID.FieldName = "TID"
        Me.colTID.Name = "colTID"
        '
        'collnkSTID
        '
        Me.collnkSTID.AppearanceHeader.Options.UseTextOptions = True
        Me.collnkSTID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.collnkSTID.Caption = "Type"
        Me.collnkSTID.FieldName = "lnkSTID"
        Me.collnkSTID.Name = "collnkSTID"
        Me.collnkSTID.OptionsColumn.FixedWidth = True
        Me.collnkSTID.Visible = True
        Me.collnkSTID.VisibleIndex = 0
        Me.collnkSTID.Width = 100
        '
        'collnkSectorID
        '
        Me.collnkSectorID.AppearanceHeader.Options.UseTextOptions = True
        Me.collnkSectorID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.collnkSectorID.Caption = "Sector"
        Me.collnkSectorID.FieldName = "lnkSectorID"
        Me.collnkSectorID.Name = "collnkSectorID"
        Me.collnkSectorID.OptionsColumn.FixedWidth = True
        Me.collnkSectorID.Visible = True
        Me.collnkSectorID.VisibleIndex = 1
        Me.collnkSectorID.Width = 100
        '
        'collnkSizeID
        '
        Me.collnkSizeID.AppearanceHeader.Options.UseTextOptions = True
        Me.collnkSizeID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.collnkSizeID.Caption = "Size"
        Me.collnkSizeID.FieldName = "lnkSizeID"
        Me.collnkSizeID.Name = "collnkSizeID"
        Me.collnkSizeID.OptionsColumn.FixedWidth = True
        Me.collnkSizeID.Visible = True
        Me.collnkSizeID.VisibleIndex = 2
        Me.collnkSizeID.Width = 80
        '
        'colTarget
        '
        Me.colTarget.AppearanceHeader.Options.UseTextOptions = True
        Me.colTarget.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTarget.Caption = "Target %"
        Me.colTarget.DisplayFormat.FormatString = "{0:n2}%"
        Me.colTarget.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTarget.FieldName = "Target"
        Me.colTarget.Name = "colTarget"
        Me.colTarget.OptionsColumn.FixedWidth = True
        Me.colTarget.Visible = True
        Me.colTarget.VisibleIndex = 3
        Me.colTarget.Width = 70
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.grdTAA)
        Me.GroupControl3.Controls.Add(Me.GroupControl4)
        Me.GroupControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl3.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.ShowCaption = False
        Me.GroupControl3.Size = New System.Drawing.Size(623, 434)
        Me.GroupControl3.TabIndex = 4
        Me.GroupControl3.Text = "GroupControl3"
        '
        'grdTAA
        '
        Me.grdTAA.DataSource = Me.TblTAABindingSource
        Me.grdTAA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdTAA.Location = New System.Drawing.Point(2, 2)
        Me.grdTAA.MainView = Me.gvTAA
        Me.grdTAA.Name = "grdTAA"
        Me.grdTAA.Size = New System.Drawing.Size(619, 383)
        Me.grdTAA.TabIndex = 2
        Me.grdTAA.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvTAA})
        '
        'TblTAABindingSource
        '
        Me.TblTAABindingSource.DataMember = "tblTAA"
        Me.TblTAABindingSource.DataSource = Me.DsTAA
        '
        'DsTAA
        '
        Me.DsTAA.DataSetName = "dsTAA"
        Me.DsTAA.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'gvTAA
        '
        Me.gvTAA.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvTAA.Appearance.FooterPanel.Options.UseFont = True
        Me.gvTAA.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colType, Me.colSector, Me.colSize, Me.colCurrentBaseAmt, Me.colCurrent, Me.colTargetedBaseAmt, Me.colTargeted, Me.colReBal, Me.GridColumn1})
        Me.gvTAA.GridControl = Me.grdTAA
        Me.gvTAA.GroupCount = 1
        Me.gvTAA.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.gvTAA.GroupFormat = "{1}"
        Me.gvTAA.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Targeted", Me.colTargetedBaseAmt, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "TargetedP", Me.colTargeted, "{0:n2}%"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Current", Me.colCurrentBaseAmt, "{0:n2}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "CurrentP", Me.colCurrent, "{0:n2}%"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Rebalancing", Me.colReBal, "{0:n2}%"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Max, "Type", Me.colType, "{0}")})
        Me.gvTAA.Name = "gvTAA"
        Me.gvTAA.OptionsBehavior.AutoExpandAllGroups = True
        Me.gvTAA.OptionsCustomization.AllowFilter = False
        Me.gvTAA.OptionsCustomization.AllowGroup = False
        Me.gvTAA.OptionsView.ColumnAutoWidth = False
        Me.gvTAA.OptionsView.ShowFooter = True
        Me.gvTAA.OptionsView.ShowGroupedColumns = True
        Me.gvTAA.OptionsView.ShowGroupPanel = False
        Me.gvTAA.OptionsView.ShowViewCaption = True
        Me.gvTAA.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colType, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn1, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.gvTAA.ViewCaption = "TARGETS vs CURRENTS"
        '
        'colID
        '
        Me.colID.AppearanceHeader.Options.UseTextOptions = True
        Me.colID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        Me.colID.OptionsColumn.FixedWidth = True
        Me.colID.OptionsColumn.ReadOnly = True
        '
        'colType
        '
        Me.colType.AppearanceHeader.Options.UseTextOptions = True
        Me.colType.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colType.Caption = "Type"
        Me.colType.FieldName = "Type"
        Me.colType.Name = "colType"
        Me.colType.OptionsColumn.FixedWidth = True
        Me.colType.OptionsColumn.ReadOnly = True
        Me.colType.Visible = True
        Me.colType.VisibleIndex = 0
        Me.colType.Width = 90
        '
        'colSector
        '
        Me.colSector.AppearanceHeader.Options.UseTextOptions = True
        Me.colSector.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSector.Caption = "Sector"
        Me.colSector.FieldName = "Sector"
        Me.colSector.Name = "colSector"
        Me.colSector.OptionsColumn.FixedWidth = True
        Me.colSector.OptionsColumn.ReadOnly = True
        Me.colSector.Visible = True
        Me.colSector.VisibleIndex = 1
        Me.colSector.Width = 50
        '
        'colSize
        '
        Me.colSize.AppearanceHeader.Options.UseTextOptions = True
        Me.colSize.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colSize.Caption = "Size"
        Me.colSize.FieldName = "Size"
        Me.colSize.Name = "colSize"
        Me.colSize.OptionsColumn.FixedWidth = True
        Me.colSize.OptionsColumn.ReadOnly = True
        Me.colSize.Visible = True
        Me.colSize.VisibleIndex = 2
        Me.colSize.Width = 40
        '
        'colCurrentBaseAmt
        '
        Me.colCurrentBaseAmt.AppearanceHeader.Options.UseTextOptions = True
        Me.colCurrentBaseAmt.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCurrentBaseAmt.Caption = "Cur.Base Amt"
        Me.colCurrentBaseAmt.DisplayFormat.FormatString = "n2"
        Me.colCurrentBaseAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCurrentBaseAmt.FieldName = "Current"
        Me.colCurrentBaseAmt.Name = "colCurrentBaseAmt"
        Me.colCurrentBaseAmt.OptionsColumn.FixedWidth = True
        Me.colCurrentBaseAmt.OptionsColumn.ReadOnly = True
        Me.colCurrentBaseAmt.SummaryItem.DisplayFormat = "{0:n2}"
        Me.colCurrentBaseAmt.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colCurrentBaseAmt.Visible = True
        Me.colCurrentBaseAmt.VisibleIndex = 3
        Me.colCurrentBaseAmt.Width = 80
        '
        'colCurrent
        '
        Me.colCurrent.AppearanceHeader.Options.UseTextOptions = True
        Me.colCurrent.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colCurrent.Caption = "Current %"
        Me.colCurrent.DisplayFormat.FormatString = "{0:n2}%"
        Me.colCurrent.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colCurrent.FieldName = "CurrentP"
        Me.colCurrent.Name = "colCurrent"
        Me.colCurrent.OptionsColumn.FixedWidth = True
        Me.colCurrent.OptionsColumn.ReadOnly = True
        Me.colCurrent.SummaryItem.DisplayFormat = "100%"
        Me.colCurrent.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colCurrent.Visible = True
        Me.colCurrent.VisibleIndex = 4
        Me.colCurrent.Width = 70
        '
        'colTargetedBaseAmt
        '
        Me.colTargetedBaseAmt.AppearanceHeader.Options.UseTextOptions = True
        Me.colTargetedBaseAmt.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTargetedBaseAmt.Caption = "Trgt.Base Amt"
        Me.colTargetedBaseAmt.DisplayFormat.FormatString = "n2"
        Me.colTargetedBaseAmt.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTargetedBaseAmt.FieldName = "Targeted"
        Me.colTargetedBaseAmt.Name = "colTargetedBaseAmt"
        Me.colTargetedBaseAmt.OptionsColumn.FixedWidth = True
        Me.colTargetedBaseAmt.OptionsColumn.ReadOnly = True
        Me.colTargetedBaseAmt.SummaryItem.DisplayFormat = "{0:n2}"
        Me.colTargetedBaseAmt.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colTargetedBaseAmt.Visible = True
        Me.colTargetedBaseAmt.VisibleIndex = 5
        Me.colTargetedBaseAmt.Width = 80
        '
        'colTargeted
        '
        Me.colTargeted.AppearanceHeader.Options.UseTextOptions = True
        Me.colTargeted.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTargeted.Caption = "Targeted %"
        Me.colTargeted.DisplayFormat.FormatString = "{0:n2}%"
        Me.colTargeted.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTargeted.FieldName = "TargetedP"
        Me.colTargeted.Name = "colTargeted"
        Me.colTargeted.OptionsColumn.FixedWidth = True
        Me.colTargeted.OptionsColumn.ReadOnly = True
        Me.colTargeted.SummaryItem.DisplayFormat = "{0:n2}%"
        Me.colTargeted.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colTargeted.Visible = True
        Me.colTargeted.VisibleIndex = 6
        Me.colTargeted.Width = 70
        '
        'colReBal
        '
        Me.colReBal.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.colReBal.AppearanceCell.Options.UseBackColor = True
        Me.colReBal.Caption = "Rebalancing %"
        Me.colReBal.DisplayFormat.FormatString = "{0:n2}%"
        Me.colReBal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colReBal.FieldName = "Rebalancing"
        Me.colReBal.Name = "colReBal"
        Me.colReBal.OptionsColumn.FixedWidth = True
        Me.colReBal.OptionsColumn.ReadOnly = True
        Me.colReBal.SummaryItem.DisplayFormat = "{0:n2}%"
        Me.colReBal.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colReBal.Visible = True
        Me.colReBal.VisibleIndex = 7
        Me.colReBal.Width = 100
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn1"
        Me.GridColumn1.FieldName = "XOrder"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowShowHide = False
        Me.GridColumn1.OptionsColumn.ShowInCustomizationForm = False
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.SpinEdit8)
        Me.GroupControl4.Controls.Add(Me.SpinEdit7)
        Me.GroupControl4.Controls.Add(Me.SpinEdit6)
        Me.GroupControl4.Controls.Add(Me.SpinEdit5)
        Me.GroupControl4.Controls.Add(Me.SpinEdit4)
        Me.GroupControl4.Controls.Add(Me.SpinEdit3)
        Me.GroupControl4.Controls.Add(Me.LabelControl6)
        Me.GroupControl4.Controls.Add(Me.SpinEdit2)
        Me.GroupControl4.Controls.Add(Me.LabelControl5)
        Me.GroupControl4.Controls.Add(Me.SpinEdit1)
        Me.GroupControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl4.Location = New System.Drawing.Point(2, 385)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.ShowCaption = False
        Me.GroupControl4.Size = New System.Drawing.Size(619, 47)
        Me.GroupControl4.TabIndex = 3
        Me.GroupControl4.Text = "GroupControl4"
        '
        'SpinEdit8
        '
        Me.SpinEdit8.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit8.Location = New System.Drawing.Point(431, 26)
        Me.SpinEdit8.Name = "SpinEdit8"
        Me.SpinEdit8.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.SpinEdit8.Properties.Appearance.Options.UseForeColor = True
        Me.SpinEdit8.Properties.DisplayFormat.FormatString = "{0:n2}%"
        Me.SpinEdit8.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit8.Properties.ReadOnly = True
        Me.SpinEdit8.Size = New System.Drawing.Size(68, 20)
        Me.SpinEdit8.TabIndex = 9
        '
        'SpinEdit7
        '
        Me.SpinEdit7.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit7.Location = New System.Drawing.Point(431, 4)
        Me.SpinEdit7.Name = "SpinEdit7"
        Me.SpinEdit7.Properties.DisplayFormat.FormatString = "{0:n2}%"
        Me.SpinEdit7.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit7.Properties.ReadOnly = True
        Me.SpinEdit7.Size = New System.Drawing.Size(68, 20)
        Me.SpinEdit7.TabIndex = 8
        '
        'SpinEdit6
        '
        Me.SpinEdit6.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit6.Location = New System.Drawing.Point(350, 26)
        Me.SpinEdit6.Name = "SpinEdit6"
        Me.SpinEdit6.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.SpinEdit6.Properties.Appearance.Options.UseForeColor = True
        Me.SpinEdit6.Properties.DisplayFormat.FormatString = "n2"
        Me.SpinEdit6.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit6.Properties.ReadOnly = True
        Me.SpinEdit6.Size = New System.Drawing.Size(80, 20)
        Me.SpinEdit6.TabIndex = 7
        '
        'SpinEdit5
        '
        Me.SpinEdit5.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit5.Location = New System.Drawing.Point(350, 4)
        Me.SpinEdit5.Name = "SpinEdit5"
        Me.SpinEdit5.Properties.DisplayFormat.FormatString = "n2"
        Me.SpinEdit5.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit5.Properties.ReadOnly = True
        Me.SpinEdit5.Size = New System.Drawing.Size(80, 20)
        Me.SpinEdit5.TabIndex = 6
        '
        'SpinEdit4
        '
        Me.SpinEdit4.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit4.Location = New System.Drawing.Point(281, 26)
        Me.SpinEdit4.Name = "SpinEdit4"
        Me.SpinEdit4.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.SpinEdit4.Properties.Appearance.Options.UseForeColor = True
        Me.SpinEdit4.Properties.DisplayFormat.FormatString = "{0:n2}%"
        Me.SpinEdit4.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit4.Properties.ReadOnly = True
        Me.SpinEdit4.Size = New System.Drawing.Size(68, 20)
        Me.SpinEdit4.TabIndex = 5
        '
        'SpinEdit3
        '
        Me.SpinEdit3.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit3.Location = New System.Drawing.Point(281, 4)
        Me.SpinEdit3.Name = "SpinEdit3"
        Me.SpinEdit3.Properties.DisplayFormat.FormatString = "{0:n2}%"
        Me.SpinEdit3.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit3.Properties.ReadOnly = True
        Me.SpinEdit3.Size = New System.Drawing.Size(68, 20)
        Me.SpinEdit3.TabIndex = 4
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl6.Appearance.Options.UseForeColor = True
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(134, 29)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl6.TabIndex = 3
        Me.LabelControl6.Text = "Debt"
        '
        'SpinEdit2
        '
        Me.SpinEdit2.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit2.Location = New System.Drawing.Point(200, 26)
        Me.SpinEdit2.Name = "SpinEdit2"
        Me.SpinEdit2.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.SpinEdit2.Properties.Appearance.Options.UseForeColor = True
        Me.SpinEdit2.Properties.DisplayFormat.FormatString = "n2"
        Me.SpinEdit2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit2.Properties.ReadOnly = True
        Me.SpinEdit2.Size = New System.Drawing.Size(80, 20)
        Me.SpinEdit2.TabIndex = 2
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Location = New System.Drawing.Point(134, 7)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl5.TabIndex = 1
        Me.LabelControl5.Text = "Invested"
        '
        'SpinEdit1
        '
        Me.SpinEdit1.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit1.Location = New System.Drawing.Point(200, 4)
        Me.SpinEdit1.Name = "SpinEdit1"
        Me.SpinEdit1.Properties.DisplayFormat.FormatString = "n2"
        Me.SpinEdit1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit1.Properties.ReadOnly = True
        Me.SpinEdit1.Size = New System.Drawing.Size(80, 20)
        Me.SpinEdit1.TabIndex = 0
        '
        'tpMCA
        '
        Me.tpMCA.Controls.Add(Me.grdMCA)
        Me.tpMCA.Controls.Add(Me.GroupControl1)
        Me.tpMCA.Name = "tpMCA"
        Me.tpMCA.Size = New System.Drawing.Size(1064, 434)
        Me.tpMCA.Text = "Multi-Currency Allocation"
        '
        'grdMCA
        '
        Me.grdMCA.DataSource = Me.VMCABindingSource
        Me.grdMCA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMCA.Location = New System.Drawing.Point(0, 0)
        Me.grdMCA.MainView = Me.gvMCA
        Me.grdMCA.Name = "grdMCA"
        Me.grdMCA.Size = New System.Drawing.Size(864, 434)
        Me.grdMCA.TabIndex = 2
        Me.grdMCA.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvMCA})
        '
        'gvMCA
        '
        Me.gvMCA.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvMCA.Appearance.FooterPanel.Options.UseFont = True
        Me.gvMCA.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.GridColumn3, Me.colBVP})
        Me.gvMCA.GridControl = Me.grdMCA
        Me.gvMCA.Name = "gvMCA"
        Me.gvMCA.OptionsCustomization.AllowFilter = False
        Me.gvMCA.OptionsCustomization.AllowGroup = False
        Me.gvMCA.OptionsView.ColumnAutoWidth = False
        Me.gvMCA.OptionsView.ShowFooter = True
        Me.gvMCA.OptionsView.ShowGroupPanel = False
        '
        'GridColumn2
        '
        Me.GridColumn2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn2.Caption = "Currency"
        Me.GridColumn2.FieldName = "[Currency]"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.FixedWidth = True
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn3.Caption = "Base Amount"
        Me.GridColumn3.DisplayFormat.FormatString = "n2"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn3.FieldName = "[BV]"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.FixedWidth = True
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        Me.GridColumn3.SummaryItem.DisplayFormat = "{0:n2}"
        Me.GridColumn3.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 1
        Me.GridColumn3.Width = 100
        '
        'colBVP
        '
        Me.colBVP.AppearanceCell.Options.UseTextOptions = True
        Me.colBVP.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colBVP.AppearanceHeader.Options.UseTextOptions = True
        Me.colBVP.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colBVP.Caption = "%"
        Me.colBVP.DisplayFormat.FormatString = "{0:n2}%"
        Me.colBVP.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBVP.FieldName = "[BVP]"
        Me.colBVP.Name = "colBVP"
        Me.colBVP.OptionsColumn.FixedWidth = True
        Me.colBVP.OptionsColumn.ReadOnly = True
        Me.colBVP.SummaryItem.DisplayFormat = "100%"
        Me.colBVP.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colBVP.Visible = True
        Me.colBVP.VisibleIndex = 2
        Me.colBVP.Width = 60
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.ChartControl3)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupControl1.Location = New System.Drawing.Point(864, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.ShowCaption = False
        Me.GroupControl1.Size = New System.Drawing.Size(200, 434)
        Me.GroupControl1.TabIndex = 3
        Me.GroupControl1.Text = "GroupControl1"
        '
        'VMCATableAdapter
        '
        Me.VMCATableAdapter.ClearBeforeFill = True
        '
        'VPositionBindingSource
        '
        Me.VPositionBindingSource.DataMember = "vPosition"
        Me.VPositionBindingSource.DataSource = Me.DsPosition
        '
        'DsPosition
        '
        Me.DsPosition.DataSetName = "dsPosition"
        Me.DsPosition.EnforceConstraints = False
        Me.DsPosition.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'VPositionTableAdapter
        '
        Me.VPositionTableAdapter.ClearBeforeFill = True
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.xtc)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.gcParameters)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GroupControl2)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1534, 496)
        Me.SplitContainerControl1.SplitterPosition = 1284
        Me.SplitContainerControl1.TabIndex = 3
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'TblPositionGTableAdapter
        '
        Me.TblPositionGTableAdapter.ClearBeforeFill = True
        '
        'TblPositionGTableAdapter1
        '
        Me.TblPositionGTableAdapter1.ClearBeforeFill = True
        '
        'TblTAATableAdapter
        '
        Me.TblTAATableAdapter.ClearBeforeFill = True
        '
        'Timer3
        '
        Me.Timer3.Interval = 500
        '
        'VG2BindingSource
        '
        Me.VG2BindingSource.DataMember = "vG2"
        Me.VG2BindingSource.DataSource = Me.DsG2
        '
        'PrintingSystem1
        '
        Me.PrintingSystem1.Links.AddRange(New Object() {Me.PrintableComponentLink1, Me.PrintableComponentLink2})
        '
        'PrintableComponentLink1
        '
        Me.PrintableComponentLink1.Component = Me.grdPX
        Me.PrintableComponentLink1.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink1.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.PrintableComponentLink1.Landscape = True
        Me.PrintableComponentLink1.Margins = New System.Drawing.Printing.Margins(20, 20, 20, 20)
        Me.PrintableComponentLink1.MinMargins = New System.Drawing.Printing.Margins(5, 5, 5, 5)
        Me.PrintableComponentLink1.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PrintableComponentLink1.PrintingSystem = Me.PrintingSystem1
        Me.PrintableComponentLink1.PrintingSystemBase = Me.PrintingSystem1
        '
        'PrintableComponentLink2
        '
        Me.PrintableComponentLink2.Component = Me.grdTAA
        Me.PrintableComponentLink2.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink2.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.PrintableComponentLink2.Margins = New System.Drawing.Printing.Margins(20, 20, 20, 20)
        Me.PrintableComponentLink2.MinMargins = New System.Drawing.Printing.Margins(5, 5, 5, 5)
        Me.PrintableComponentLink2.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PrintableComponentLink2.PrintingSystem = Me.PrintingSystem1
        Me.PrintableComponentLink2.PrintingSystemBase = Me.PrintingSystem1
        '
        'fPosition
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1534, 496)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "fPosition"
        Me.ShowIcon = False
        Me.Text = "Asset Allocation"
        CType(Me.gvPXS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repSTX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imageCollection2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repAlertX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imageCollection3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblPositionGBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsPos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvPX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SimpleDiagram3D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Pie3DSeriesLabel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Pie3DSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Pie3DSeriesLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Pie3DSeriesView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VGraph1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsG2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SimpleDiagram3D2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Pie3DSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Pie3DSeriesView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Pie3DSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Pie3DSeriesView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VMCABindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsMCA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcParameters, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gcParameters.ResumeLayout(False)
        Me.gcParameters.PerformLayout()
        CType(Me.tPFCur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pStop.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pTransaction.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pSource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pCur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.lstPF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsTargets, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xtc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtc.ResumeLayout(False)
        Me.tpPosition.ResumeLayout(False)
        Me.tpTAA.ResumeLayout(False)
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        CType(Me.grdTAT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblTargetsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvTAT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        CType(Me.grdTAA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblTAABindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsTAA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvTAA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        CType(Me.SpinEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpMCA.ResumeLayout(False)
        CType(Me.grdMCA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMCA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.VPositionBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsPosition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.VG2BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintingSystem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink1.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink2.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
