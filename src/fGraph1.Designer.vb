<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fGraph1
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim SimpleDiagram3D1 As DevExpress.XtraCharts.SimpleDiagram3D = New DevExpress.XtraCharts.SimpleDiagram3D
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
        Dim Pie3DSeriesLabel2 As DevExpress.XtraCharts.Pie3DSeriesLabel = New DevExpress.XtraCharts.Pie3DSeriesLabel
        Dim PiePointOptions2 As DevExpress.XtraCharts.PiePointOptions = New DevExpress.XtraCharts.PiePointOptions
        Dim Pie3DSeriesView3 As DevExpress.XtraCharts.Pie3DSeriesView = New DevExpress.XtraCharts.Pie3DSeriesView
        Dim Pie3DSeriesLabel3 As DevExpress.XtraCharts.Pie3DSeriesLabel = New DevExpress.XtraCharts.Pie3DSeriesLabel
        Dim Pie3DSeriesView4 As DevExpress.XtraCharts.Pie3DSeriesView = New DevExpress.XtraCharts.Pie3DSeriesView
        Dim ChartTitle1 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle
        Me.ChartControl1 = New DevExpress.XtraCharts.ChartControl
        Me.VGraph1TableAdapter = New QUAMENO.dsG1TableAdapters.vGraph1TableAdapter
        Me.VGraph1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsG1 = New QUAMENO.dsG1
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SimpleDiagram3D1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Pie3DSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Pie3DSeriesView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Pie3DSeriesLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Pie3DSeriesView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VGraph1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsG1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ChartControl1
        '
        Me.ChartControl1.DataAdapter = Me.VGraph1TableAdapter
        Me.ChartControl1.DataSource = Me.VGraph1BindingSource
        CType(SimpleDiagram3D1, DevExpress.XtraCharts.Diagram3D).RotationMatrixSerializable = "1;0;0;0;0;0.5;-0.866025403784439;0;0;0.866025403784439;0.5;0;0;0;0;1"
        Me.ChartControl1.Diagram = SimpleDiagram3D1
        Me.ChartControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartControl1.Legend.MarkerSize = New System.Drawing.Size(10, 8)
        Me.ChartControl1.Location = New System.Drawing.Point(0, 0)
        Me.ChartControl1.Name = "ChartControl1"
        Series1.ArgumentDataMember = "[Type]"
        Series1.DataFilters.ClearAndAddRange(New DevExpress.XtraCharts.DataFilter() {New DevExpress.XtraCharts.DataFilter("[CurrentP]", "System.Decimal", DevExpress.XtraCharts.DataFilterCondition.Greater, CType(0, Decimal))})
        Pie3DSeriesLabel2.LineVisible = True
        Series1.Label = Pie3DSeriesLabel2
        Series1.Name = "Series 1"
        PiePointOptions2.PointView = DevExpress.XtraCharts.PointView.ArgumentAndValues
        PiePointOptions2.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Percent
        Series1.PointOptions = PiePointOptions2
        Series1.ValueDataMembersSerializable = "[CurrentP]"
        Series1.View = Pie3DSeriesView3
        Me.ChartControl1.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1}
        Pie3DSeriesLabel3.LineVisible = True
        Me.ChartControl1.SeriesTemplate.Label = Pie3DSeriesLabel3
        Me.ChartControl1.SeriesTemplate.View = Pie3DSeriesView4
        Me.ChartControl1.Size = New System.Drawing.Size(607, 397)
        Me.ChartControl1.TabIndex = 4
        ChartTitle1.Text = "Asset Allocation"
        Me.ChartControl1.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle1})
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
        'fGraph1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(607, 397)
        Me.Controls.Add(Me.ChartControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fGraph1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Position"
        CType(SimpleDiagram3D1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Pie3DSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Pie3DSeriesView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Pie3DSeriesLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Pie3DSeriesView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VGraph1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsG1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ChartControl1 As DevExpress.XtraCharts.ChartControl
    Friend WithEvents VGraph1TableAdapter As QUAMENO.dsG1TableAdapters.vGraph1TableAdapter
    Friend WithEvents DsG1 As QUAMENO.dsG1
    Friend WithEvents VGraph1BindingSource As System.Windows.Forms.BindingSource
End Class
