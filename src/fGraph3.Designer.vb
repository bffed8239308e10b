<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fGraph3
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
        Dim Diagram2 As DevExpress.XtraCharts.SimpleDiagram3D = New DevExpress.XtraCharts.SimpleDiagram3D
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
        Dim Pie3DSeriesLabel3 As DevExpress.XtraCharts.Pie3DSeriesLabel = New DevExpress.XtraCharts.Pie3DSeriesLabel
        Dim PiePointOptions3 As DevExpress.XtraCharts.PiePointOptions = New DevExpress.XtraCharts.PiePointOptions
        Dim Pie3DSeriesView5 As DevExpress.XtraCharts.Pie3DSeriesView = New DevExpress.XtraCharts.Pie3DSeriesView
        Dim Pie3DSeriesLabel4 As DevExpress.XtraCharts.Pie3DSeriesLabel = New DevExpress.XtraCharts.Pie3DSeriesLabel
        Dim Pie3DSeriesView6 As DevExpress.XtraCharts.Pie3DSeriesView = New DevExpress.XtraCharts.Pie3DSeriesView
        Dim ChartTitle1 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle
        Me.ChartControl1 = New DevExpress.XtraCharts.ChartControl
        Me.VMCATableAdapter = New QUAMENO.dsMCATableAdapters.vMCATableAdapter
        Me.VMCABindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsMCA = New QUAMENO.dsMCA
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Diagram2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Pie3DSeriesLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Pie3DSeriesView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Pie3DSeriesLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Pie3DSeriesView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VMCABindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsMCA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ChartControl1
        '
        Me.ChartControl1.DataAdapter = Me.VMCATableAdapter
        Me.ChartControl1.DataSource = Me.VMCABindingSource
        Diagram2.RotationMatrixSerializable = "1;0;0;0;0;0.5;-0.866025403784439;0;0;0.866025403784439;0.5;0;0;0;0;1"
        Me.ChartControl1.Diagram = Diagram2
        Me.ChartControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartControl1.Legend.MarkerSize = New System.Drawing.Size(10, 8)
        Me.ChartControl1.Location = New System.Drawing.Point(0, 0)
        Me.ChartControl1.Name = "ChartControl1"
        Series1.ArgumentDataMember = "[Currency]"
        Pie3DSeriesLabel3.LineVisible = True
        Series1.Label = Pie3DSeriesLabel3
        Series1.Name = "Series 1"
        PiePointOptions3.PointView = DevExpress.XtraCharts.PointView.ArgumentAndValues
        PiePointOptions3.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Percent
        Series1.PointOptions = PiePointOptions3
        Series1.ValueDataMembersSerializable = "[BVP]"
        Series1.View = Pie3DSeriesView5
        Me.ChartControl1.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1}
        Pie3DSeriesLabel4.LineVisible = True
        Me.ChartControl1.SeriesTemplate.Label = Pie3DSeriesLabel4
        Me.ChartControl1.SeriesTemplate.View = Pie3DSeriesView6
        Me.ChartControl1.Size = New System.Drawing.Size(607, 397)
        Me.ChartControl1.TabIndex = 5
        ChartTitle1.Text = "Multi Currency Allocation"
        Me.ChartControl1.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle1})
        '
        'VMCATableAdapter
        '
        Me.VMCATableAdapter.ClearBeforeFill = True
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
        'fGraph3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(607, 397)
        Me.Controls.Add(Me.ChartControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fGraph3"
        Me.Text = "Multi Currency Allocation"
        CType(Diagram2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Pie3DSeriesLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Pie3DSeriesView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Pie3DSeriesLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Pie3DSeriesView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VMCABindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsMCA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ChartControl1 As DevExpress.XtraCharts.ChartControl
    Friend WithEvents VMCATableAdapter As QUAMENO.dsMCATableAdapters.vMCATableAdapter
    Friend WithEvents DsMCA As QUAMENO.dsMCA
    Friend WithEvents VMCABindingSource As System.Windows.Forms.BindingSource

End Class
