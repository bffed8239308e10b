<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fGraph2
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
        Dim XyDiagram2 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram
        Dim Series2 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
        Dim SideBySideBarSeriesLabel2 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel
        Dim PointOptions1 As DevExpress.XtraCharts.PointOptions = New DevExpress.XtraCharts.PointOptions
        Dim SideBySideBarSeriesView1 As DevExpress.XtraCharts.SideBySideBarSeriesView = New DevExpress.XtraCharts.SideBySideBarSeriesView
        Dim Series3 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
        Dim SideBySideBarSeriesLabel3 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel
        Dim PointOptions2 As DevExpress.XtraCharts.PointOptions = New DevExpress.XtraCharts.PointOptions
        Dim SideBySideBarSeriesView2 As DevExpress.XtraCharts.SideBySideBarSeriesView = New DevExpress.XtraCharts.SideBySideBarSeriesView
        Dim SideBySideBarSeriesLabel4 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel
        Dim ChartTitle2 As DevExpress.XtraCharts.ChartTitle = New DevExpress.XtraCharts.ChartTitle
        Me.ChartControl2 = New DevExpress.XtraCharts.ChartControl
        Me.VG2TableAdapter = New QUAMENO.dsG2TableAdapters.vG2TableAdapter
        Me.VG2BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsG2 = New QUAMENO.dsG2
        CType(Me.ChartControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VG2BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsG2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ChartControl2
        '
        Me.ChartControl2.DataAdapter = Me.VG2TableAdapter
        Me.ChartControl2.DataSource = Me.VG2BindingSource
        XyDiagram2.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram2.AxisX.Range.SideMarginsEnabled = True
        XyDiagram2.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram2.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram2.AxisY.Range.SideMarginsEnabled = True
        XyDiagram2.AxisY.VisibleInPanesSerializable = "-1"
        XyDiagram2.Rotated = True
        Me.ChartControl2.Diagram = XyDiagram2
        Me.ChartControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartControl2.Legend.MarkerSize = New System.Drawing.Size(10, 8)
        Me.ChartControl2.Legend.Visible = False
        Me.ChartControl2.Location = New System.Drawing.Point(0, 0)
        Me.ChartControl2.Name = "ChartControl2"
        Series2.ArgumentDataMember = "[Type]"
        SideBySideBarSeriesLabel2.LineVisible = True
        Series2.Label = SideBySideBarSeriesLabel2
        Series2.Name = "Series 1"
        PointOptions1.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Percent
        Series2.PointOptions = PointOptions1
        Series2.ValueDataMembersSerializable = "[CP]"
        SideBySideBarSeriesView1.Color = System.Drawing.Color.Lime
        SideBySideBarSeriesView1.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Solid
        Series2.View = SideBySideBarSeriesView1
        Series3.ArgumentDataMember = "[Type]"
        SideBySideBarSeriesLabel3.LineVisible = True
        Series3.Label = SideBySideBarSeriesLabel3
        Series3.Name = "Series 2"
        PointOptions2.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.Percent
        Series3.PointOptions = PointOptions2
        Series3.ValueDataMembersSerializable = "[TP]"
        SideBySideBarSeriesView2.Color = System.Drawing.Color.Red
        SideBySideBarSeriesView2.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Solid
        Series3.View = SideBySideBarSeriesView2
        Me.ChartControl2.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series2, Series3}
        SideBySideBarSeriesLabel4.LineVisible = True
        Me.ChartControl2.SeriesTemplate.Label = SideBySideBarSeriesLabel4
        Me.ChartControl2.Size = New System.Drawing.Size(713, 420)
        Me.ChartControl2.TabIndex = 5
        ChartTitle2.Text = "Targets vs Currents"
        Me.ChartControl2.Titles.AddRange(New DevExpress.XtraCharts.ChartTitle() {ChartTitle2})
        '
        'VG2TableAdapter
        '
        Me.VG2TableAdapter.ClearBeforeFill = True
        '
        'VG2BindingSource
        '
        Me.VG2BindingSource.DataMember = "vG2"
        Me.VG2BindingSource.DataSource = Me.DsG2
        '
        'DsG2
        '
        Me.DsG2.DataSetName = "dsG2"
        Me.DsG2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'fGraph2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(713, 420)
        Me.Controls.Add(Me.ChartControl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fGraph2"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Position"
        CType(XyDiagram2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VG2BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsG2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ChartControl2 As DevExpress.XtraCharts.ChartControl
    Friend WithEvents VG2TableAdapter As QUAMENO.dsG2TableAdapters.vG2TableAdapter
    Friend WithEvents DsG2 As QUAMENO.dsG2
    Friend WithEvents VG2BindingSource As System.Windows.Forms.BindingSource
End Class
