' Stand-in for DevExpress.XtraCharts (chart control and its model objects); the control draws the bound points simply (pies as pies, bars as bars).
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace DevExpress.XtraCharts

    Public Enum DataFilterCondition
        Equal
        NotEqual
        Greater
        GreaterThan
        GreaterOrEqual
        GreaterThanOrEqual
        Less
        LessThan
        LessOrEqual
        LessThanOrEqual
    End Enum

    Public Enum FillMode
        Empty
        Solid
        Gradient
        Hatch
    End Enum

    Public Enum NumericFormat
        General
        Scientific
        FixedPoint
        Currency
        Percent
        Number
    End Enum

    Public Enum PieSeriesLabelPosition
        Outside
        Inside
        Radial
        Tangent
        TwoColumns
    End Enum

    Public Enum PointView
        Values
        Argument
        ArgumentAndValues
        SeriesName
        SeriesNameAndValues
        Undefined
    End Enum

    ''' <summary>Base of the model objects the designers create; ISupportInitialize is a no-op.</summary>
    Public MustInherit Class ChartElement
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class ScrollingRange
        Public Property SideMarginsEnabled As Boolean = True
    End Class

    Public Class AxisRange
        Public ReadOnly Property ScrollingRange As New ScrollingRange()
        Public Property SideMarginsEnabled As Boolean = True
        Public Property Auto As Boolean = True
    End Class

    Public Class AxisBase
        Public ReadOnly Property Range As New AxisRange()
        Public Property VisibleInPanesSerializable As String = ""
        Public Property Visible As Boolean = True
    End Class

    Public Class AxisX
        Inherits AxisBase
    End Class

    Public Class AxisY
        Inherits AxisBase
    End Class

    Public Class Diagram
        Inherits ChartElement
    End Class

    Public Class Diagram3D
        Inherits Diagram
        Public Property RotationMatrixSerializable As String = ""
        Public Property RuntimeRotation As Boolean
        Public Property RuntimeZooming As Boolean
    End Class

    Public Class SimpleDiagram3D
        Inherits Diagram3D
        Public Property Dimension As Integer = 3
    End Class

    Public Class SimpleDiagram
        Inherits Diagram
    End Class

    Public Class XYDiagram
        Inherits Diagram
        Public ReadOnly Property AxisX As New AxisX()
        Public ReadOnly Property AxisY As New AxisY()
        Public Property Rotated As Boolean
    End Class

    Public Class NumericOptions
        Public Property Format As NumericFormat = NumericFormat.General
        Public Property Precision As Integer = 2
    End Class

    Public Class PointOptions
        Inherits ChartElement
        Public ReadOnly Property ValueNumericOptions As New NumericOptions()
        Public ReadOnly Property ArgumentNumericOptions As New NumericOptions()
        Public Property PointView As PointView = PointView.Values
        Public Property Pattern As String = ""
    End Class

    Public Class PiePointOptions
        Inherits PointOptions
        Public Property PercentOptions As Object
    End Class

    Public Class SeriesLabelBase
        Inherits ChartElement
        Public Property Visible As Boolean = True
        Public Property LineVisible As Boolean
        Public Property Font As Font
        Public Property TextColor As Color = Color.Empty
    End Class

    Public Class Pie3DSeriesLabel
        Inherits SeriesLabelBase
        Public Property Position As PieSeriesLabelPosition = PieSeriesLabelPosition.Outside
    End Class

    Public Class PieSeriesLabel
        Inherits SeriesLabelBase
        Public Property Position As PieSeriesLabelPosition = PieSeriesLabelPosition.Outside
    End Class

    Public Class SideBySideBarSeriesLabel
        Inherits SeriesLabelBase
    End Class

    Public Class RectangleFillStyle
        Public Property FillMode As FillMode = FillMode.Empty
    End Class

    Public Class SeriesViewBase
        Inherits ChartElement
        Public Property Color As Color = Color.Empty
    End Class

    Public Class Pie3DSeriesView
        Inherits SeriesViewBase
        ''' <summary>
        ''' Pie3DSeriesView is drawn as a flat pie in this stub: Depth and SizeAsPercentage are
        ''' never read, and neither are the Diagram3D rotation settings. DevExpress draws this view
        ''' as a pie with depth.
        ''' </summary>
        Public Property Depth As Integer
        Public Property SizeAsPercentage As Double = 100
    End Class

    Public Class PieSeriesView
        Inherits SeriesViewBase
    End Class

    Public Class SideBySideBarSeriesView
        Inherits SeriesViewBase
        Public ReadOnly Property FillStyle As New RectangleFillStyle()
        ''' <summary>
        ''' BarWidth is never read here. DrawBars gives the bars of each category a fixed 70% of the
        ''' category width, whereas in DevExpress BarWidth sets how wide the bars are.
        ''' </summary>
        Public Property BarWidth As Double = 0.6
    End Class

    ''' <summary>A filter on the bound rows: column, its type name, condition and value.</summary>
    Public Class DataFilter
        Public Property ColumnName As String
        Public Property DataType As String
        Public Property Condition As DataFilterCondition
        Public Property Value As Object

        Public Sub New()
        End Sub

        Public Sub New(ByVal columnName As String, ByVal dataType As String, ByVal condition As DataFilterCondition, ByVal value As Object)
            Me.ColumnName = columnName
            Me.DataType = dataType
            Me.Condition = condition
            Me.Value = value
        End Sub

        Friend Function Matches(ByVal rowValue As Object) As Boolean
            Dim c As Integer
            Try
                If rowValue Is Nothing OrElse rowValue Is DBNull.Value Then
                    Return Condition = DataFilterCondition.NotEqual AndAlso Value IsNot Nothing
                End If
                If IsNumeric(rowValue) AndAlso IsNumeric(Value) Then
                    c = CDec(rowValue).CompareTo(CDec(Value))
                Else
                    c = String.Compare(CStr(rowValue), CStr(Value), StringComparison.CurrentCulture)
                End If
            Catch
                Return True
            End Try
            Select Case Condition
                Case DataFilterCondition.Equal : Return c = 0
                Case DataFilterCondition.NotEqual : Return c <> 0
                Case DataFilterCondition.Greater, DataFilterCondition.GreaterThan : Return c > 0
                Case DataFilterCondition.GreaterOrEqual, DataFilterCondition.GreaterThanOrEqual : Return c >= 0
                Case DataFilterCondition.Less, DataFilterCondition.LessThan : Return c < 0
                Case Else : Return c <= 0
            End Select
        End Function
    End Class

    Public Class DataFilterCollection
        Inherits List(Of DataFilter)
        Public Sub ClearAndAddRange(ByVal filters As DataFilter())
            Clear()
            AddRange(filters)
        End Sub
    End Class

    ''' <summary>One drawn point: its argument and values.</summary>
    Public Class SeriesPoint
        Private ReadOnly m_arg As String
        Private ReadOnly m_values As Double()
        Public Sub New(ByVal argument As Object, ByVal ParamArray values As Double())
            m_arg = If(argument Is Nothing OrElse argument Is DBNull.Value, "", argument.ToString())
            m_values = values
        End Sub
        Public ReadOnly Property Argument As String
            Get
                Return m_arg
            End Get
        End Property
        Public ReadOnly Property Values As Double()
            Get
                Return m_values
            End Get
        End Property
        Public Property Tag As Object
    End Class

    Public Class DrawOptions
        Public Property Color As Color
        Public Sub New(ByVal color As Color)
            Me.Color = color
        End Sub
    End Class

    Public Class CustomDrawSeriesPointEventArgs
        Inherits EventArgs
        Private ReadOnly m_series As Series
        Private ReadOnly m_point As SeriesPoint
        Private ReadOnly m_options As DrawOptions
        Public Sub New(ByVal series As Series, ByVal point As SeriesPoint, ByVal options As DrawOptions)
            m_series = series
            m_point = point
            m_options = options
        End Sub
        Public ReadOnly Property Series As Series
            Get
                Return m_series
            End Get
        End Property
        Public ReadOnly Property SeriesPoint As SeriesPoint
            Get
                Return m_point
            End Get
        End Property
        Public ReadOnly Property SeriesDrawOptions As DrawOptions
            Get
                Return m_options
            End Get
        End Property
        Public Property LabelText As String
        Public Property LegendText As String
    End Class

    Public Delegate Sub CustomDrawSeriesPointEventHandler(ByVal sender As Object, ByVal e As CustomDrawSeriesPointEventArgs)

    ''' <summary>What a series and the series template share: data members, label, view, point options.</summary>
    Public Class SeriesBase
        Inherits ChartElement
        Public Property ArgumentDataMember As String = ""
        Public Property ValueDataMembersSerializable As String = ""
        Public Property Label As SeriesLabelBase
        Public Property View As SeriesViewBase
        Public Property PointOptions As PointOptions
        Public Property LegendText As String = ""
        Public Property Visible As Boolean = True
        Public ReadOnly Property DataFilters As New DataFilterCollection()
        Public Property DataFiltersConjunctionMode As Object
        Public Property SeriesDataMember As String = ""
    End Class

    Public Class Series
        Inherits SeriesBase
        Public Property Name As String = ""
        Public Property DataSource As Object
        Public Sub New()
        End Sub
        Public Sub New(ByVal name As String, ByVal view As SeriesViewBase)
            Me.Name = name
            Me.View = view
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits List(Of Series)
    End Class

    Public Class ChartTitle
        Inherits ChartElement
        Public Property Text As String = ""
        Public Property Font As Font
        Public Property TextColor As Color = Color.Empty
        Public Property Visible As Boolean = True
    End Class

    Public Class ChartTitleCollection
        Inherits List(Of ChartTitle)
    End Class

    Public Class Legend
        Public Property Visible As Boolean = True
        Public Property MarkerSize As Size = New Size(10, 8)
        Public Property AlignmentHorizontal As Object
        Public Property AlignmentVertical As Object
    End Class

    ''' <summary>Chart control: reads the bound rows (DataSource) for each series and draws them in OnPaint.</summary>
    Public Class ChartControl
        Inherits Control
        Implements ISupportInitialize

        Private Shared ReadOnly Palette As Color() = {Color.SteelBlue, Color.IndianRed, Color.SeaGreen, Color.Goldenrod, Color.MediumPurple,
            Color.DarkOrange, Color.CadetBlue, Color.OliveDrab, Color.Sienna, Color.HotPink, Color.SlateGray, Color.Teal}

        Private ReadOnly m_series As New SeriesCollection()
        ''' <summary>
        ''' In this stub the template only supplies fallback data members, label, view and point
        ''' options to the series already in Series. No series are generated from it, and
        ''' SeriesDataMember is ignored. DevExpress creates one series from the template for each
        ''' distinct value of SeriesDataMember.
        ''' </summary>
        Private ReadOnly m_template As New SeriesBase()
        Private ReadOnly m_titles As New ChartTitleCollection()
        Private ReadOnly m_legend As New Legend()
        Private m_dataSource As Object
        Private m_diagram As Diagram

        Public Event CustomDrawSeriesPoint As CustomDrawSeriesPointEventHandler

        Public Property DataAdapter As Object
        Public Property RuntimeSelection As Boolean
        Public Property RuntimeHitTesting As Boolean
        Public Property AppearanceName As String = ""
        Public Property PaletteName As String = ""
        Public Property EmptyChartText As Object

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        Public Property DataSource As Object
            Get
                Return m_dataSource
            End Get
            Set(ByVal value As Object)
                If m_dataSource Is value Then Return
                Dim bl = TryCast(m_dataSource, IBindingList)
                If bl IsNot Nothing Then RemoveHandler bl.ListChanged, AddressOf SourceChanged
                m_dataSource = value
                bl = TryCast(value, IBindingList)
                If bl IsNot Nothing Then AddHandler bl.ListChanged, AddressOf SourceChanged
                Invalidate()
            End Set
        End Property

        Public Property Diagram As Diagram
            Get
                Return m_diagram
            End Get
            Set(ByVal value As Diagram)
                m_diagram = value
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property Series As SeriesCollection
            Get
                Return m_series
            End Get
        End Property

        Public Property SeriesSerializable As Series()
            Get
                Return m_series.ToArray()
            End Get
            Set(ByVal value As Series())
                m_series.Clear()
                If value IsNot Nothing Then m_series.AddRange(value)
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property SeriesTemplate As SeriesBase
            Get
                Return m_template
            End Get
        End Property

        Public ReadOnly Property Titles As ChartTitleCollection
            Get
                Return m_titles
            End Get
        End Property

        Public ReadOnly Property Legend As Legend
            Get
                Return m_legend
            End Get
        End Property

        ''' <summary>Re-reads the bound rows and redraws.</summary>
        Public Sub RefreshData()
            Invalidate()
        End Sub

        Private Sub SourceChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overridable Sub OnCustomDrawSeriesPoint(ByVal e As CustomDrawSeriesPointEventArgs)
            RaiseEvent CustomDrawSeriesPoint(Me, e)
        End Sub

        ' ---- reading the data ----

        Private Shared Function CleanMember(ByVal member As String) As String
            If member Is Nothing Then Return ""
            Return member.Trim().TrimStart("["c).TrimEnd("]"c).Trim()
        End Function

        Private Shared Function GetRows(ByVal source As Object) As IList
            If source Is Nothing Then Return Nothing
            Dim ls = TryCast(source, IListSource)
            If ls IsNot Nothing Then Return ls.GetList()
            Return TryCast(source, IList)
        End Function

        ''' <summary>A member names a column as it is ("[Type]" in the views' datasets) or without its brackets.</summary>
        Private Shared Function GetField(ByVal row As Object, ByVal member As String) As Object
            If row Is Nothing OrElse CleanMember(member) = "" Then Return Nothing
            Try
                If TypeOf row Is DataRowView Then row = DirectCast(row, DataRowView).Row
                If TypeOf row Is DataRow Then
                    Dim dr = DirectCast(row, DataRow)
                    If dr.Table.Columns.Contains(member) Then Return dr(member)
                    If dr.Table.Columns.Contains(CleanMember(member)) Then Return dr(CleanMember(member))
                    Return Nothing
                End If
                Dim pd = TypeDescriptor.GetProperties(row).Find(CleanMember(member), True)
                If pd IsNot Nothing Then Return pd.GetValue(row)
            Catch
            End Try
            Return Nothing
        End Function

        ''' <summary>The points of a series, read from the chart's (or the series') data source, filters applied.</summary>
        Friend Function ReadPoints(ByVal s As Series) As List(Of SeriesPoint)
            Dim result As New List(Of SeriesPoint)
            Dim rows = GetRows(If(s.DataSource, m_dataSource))
            If rows Is Nothing Then Return result
            Dim argMember = If(s.ArgumentDataMember <> "", s.ArgumentDataMember, m_template.ArgumentDataMember)
            Dim valSpec = If(s.ValueDataMembersSerializable <> "", s.ValueDataMembersSerializable, m_template.ValueDataMembersSerializable)
            Dim valMembers = (From v In valSpec.Split(";"c) Select m = v.Trim() Where CleanMember(m) <> "").ToArray()
            If valMembers.Length = 0 Then Return result
            For Each row In rows
                Dim ok = True
                ' Every filter must match for a row to be kept, because DataFiltersConjunctionMode
                ' is never read. In DevExpress that setting can switch the filters to be combined
                ' with Or.
                For Each f In s.DataFilters
                    If Not f.Matches(GetField(row, f.ColumnName)) Then
                        ok = False
                        Exit For
                    End If
                Next
                If Not ok Then Continue For
                Dim vals(valMembers.Length - 1) As Double
                For i = 0 To valMembers.Length - 1
                    Dim v = GetField(row, valMembers(i))
                    vals(i) = If(v Is Nothing OrElse v Is DBNull.Value OrElse Not IsNumeric(v), 0.0, CDbl(v))
                Next
                result.Add(New SeriesPoint(GetField(row, argMember), vals))
            Next
            Return result
        End Function

        Private Function IsPie(ByVal s As Series) As Boolean
            Dim v = If(s.View, m_template.View)
            If TypeOf v Is Pie3DSeriesView OrElse TypeOf v Is PieSeriesView Then Return True
            If v Is Nothing AndAlso (TypeOf m_diagram Is SimpleDiagram3D OrElse TypeOf m_diagram Is SimpleDiagram) Then Return True
            Return False
        End Function

        Private Function FormatValue(ByVal s As Series, ByVal value As Double, ByVal total As Double, ByVal pie As Boolean) As String
            Dim po = If(s.PointOptions, m_template.PointOptions)
            If po IsNot Nothing AndAlso po.ValueNumericOptions.Format = NumericFormat.Percent Then
                ' Pie values show their share of the whole; elsewhere the value is already a ratio.
                Dim ratio = If(pie, If(total = 0, 0, value / total), value)
                Return ratio.ToString("P" & Math.Max(0, po.ValueNumericOptions.Precision).ToString())
            End If
            ' When the format is not Percent, every value is shown with two decimals in this stub.
            ' The other NumericFormat values, Precision and Pattern are not applied, unlike
            ' DevExpress, which formats point labels by these options.
            Return value.ToString("N2")
        End Function

        Private Function PointColor(ByVal s As Series, ByVal p As SeriesPoint, ByVal index As Integer, ByVal seriesIndex As Integer, ByVal pie As Boolean) As Color
            Dim v = If(s.View, m_template.View)
            Dim c As Color
            If Not pie AndAlso v IsNot Nothing AndAlso Not v.Color.IsEmpty Then
                c = v.Color
            Else
                c = Palette((If(pie, index, seriesIndex)) Mod Palette.Length)
            End If
            Dim e As New CustomDrawSeriesPointEventArgs(s, p, New DrawOptions(c))
            OnCustomDrawSeriesPoint(e)
            ' Only the color a CustomDrawSeriesPoint handler sets is used here. LabelText and
            ' LegendText written by the handler are ignored, whereas DevExpress shows them as the
            ' point's label and legend text.
            Return If(e.SeriesDrawOptions.Color.IsEmpty, c, e.SeriesDrawOptions.Color)
        End Function

        ' ---- drawing ----

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim area As Rectangle = ClientRectangle
            area.Inflate(-6, -6)
            For Each t In m_titles
                If Not t.Visible OrElse String.IsNullOrEmpty(t.Text) Then Continue For
                Dim f = If(t.Font, New Font(Font.FontFamily, 12, FontStyle.Bold))
                Dim sz = g.MeasureString(t.Text, f, area.Width)
                Using br As New SolidBrush(If(t.TextColor.IsEmpty, Color.Black, t.TextColor))
                    g.DrawString(t.Text, f, br, New RectangleF(area.X, area.Y, area.Width, sz.Height), New StringFormat() With {.Alignment = StringAlignment.Center})
                End Using
                area = New Rectangle(area.X, area.Y + CInt(sz.Height) + 4, area.Width, Math.Max(0, area.Height - CInt(sz.Height) - 4))
            Next
            Dim visible = m_series.Where(Function(x) x.Visible).ToList()
            If visible.Count = 0 OrElse area.Width < 10 OrElse area.Height < 10 Then Return
            Dim data = visible.Select(Function(x) ReadPoints(x)).ToList()
            ' This stub has only two drawing modes. A chart is drawn as pies or as side-by-side
            ' bars, depending only on its first visible series. Any other view is drawn as bars,
            ' while DevExpress draws each view type in its own way.
            If IsPie(visible(0)) Then
                Dim w = area.Width \ visible.Count
                For i = 0 To visible.Count - 1
                    DrawPie(g, visible(i), data(i), New Rectangle(area.X + i * w, area.Y, w, area.Height))
                Next
            Else
                DrawBars(g, visible, data, area)
            End If
        End Sub

        Private Sub DrawPie(ByVal g As Graphics, ByVal s As Series, ByVal pts As List(Of SeriesPoint), ByVal area As Rectangle)
            Dim total = pts.Sum(Function(p) Math.Max(0, p.Values(0)))
            Dim legendW = If(m_legend.Visible, Math.Min(180, area.Width \ 3), 0)
            Dim pieArea = New Rectangle(area.X, area.Y, area.Width - legendW, area.Height)
            Dim lbl = TryCast(If(s.Label, m_template.Label), SeriesLabelBase)
            Dim showLabels = lbl Is Nothing OrElse lbl.Visible
            ' room around the pie only for labels drawn outside it
            Dim d = If(showLabels, Math.Min(pieArea.Width - 170, pieArea.Height - 50), Math.Min(pieArea.Width, pieArea.Height) - 10)
            If d < 10 Then Return
            Dim rect As New Rectangle(pieArea.X + (pieArea.Width - d) \ 2, pieArea.Y + (pieArea.Height - d) \ 2, d, d)
            Dim po = If(s.PointOptions, m_template.PointOptions)
            Dim start As Single = -90
            Dim colors As New List(Of Color)
            For i = 0 To pts.Count - 1
                Dim p = pts(i)
                Dim c = PointColor(s, p, i, 0, True)
                colors.Add(c)
                Dim v = Math.Max(0, p.Values(0))
                If total <= 0 Then Continue For
                Dim sweep = CSng(v / total * 360)
                Using br As New SolidBrush(c)
                    g.FillPie(br, rect, start, sweep)
                End Using
                g.DrawPie(Pens.White, rect, start, sweep)
                If showLabels AndAlso sweep > 0 Then
                    Dim mid = (start + sweep / 2) * Math.PI / 180
                    Dim inside = TypeOf lbl Is Pie3DSeriesLabel AndAlso DirectCast(lbl, Pie3DSeriesLabel).Position = PieSeriesLabelPosition.Inside
                    Dim r = If(inside, d * 0.32, d * 0.5 + 14)
                    Dim cx = rect.X + d / 2 + r * Math.Cos(mid)
                    Dim cy = rect.Y + d / 2 + r * Math.Sin(mid)
                    Dim text = FormatValue(s, v, total, True)
                    If po IsNot Nothing AndAlso po.PointView = PointView.ArgumentAndValues Then text = p.Argument & ": " & text
                    Dim sz = g.MeasureString(text, Font)
                    g.DrawString(text, Font, Brushes.Black, CSng(cx - sz.Width / 2), CSng(cy - sz.Height / 2))
                End If
                start += sweep
            Next
            If legendW > 0 Then DrawLegend(g, pts.Select(Function(p) p.Argument).ToList(), colors, New Rectangle(area.Right - legendW, area.Y, legendW, area.Height))
        End Sub

        Private Sub DrawLegend(ByVal g As Graphics, ByVal names As List(Of String), ByVal colors As List(Of Color), ByVal area As Rectangle)
            Dim y = area.Y + 4
            Dim ms = m_legend.MarkerSize
            For i = 0 To names.Count - 1
                Using br As New SolidBrush(colors(i))
                    g.FillRectangle(br, area.X + 4, y + 3, ms.Width, ms.Height)
                End Using
                g.DrawString(names(i), Font, Brushes.Black, area.X + 8 + ms.Width, y)
                y += Math.Max(ms.Height, Font.Height) + 4
                If y > area.Bottom Then Exit For
            Next
        End Sub

        Private Sub DrawBars(ByVal g As Graphics, ByVal series As List(Of Series), ByVal data As List(Of List(Of SeriesPoint)), ByVal area As Rectangle)
            Dim rotated = TypeOf m_diagram Is XYDiagram AndAlso DirectCast(m_diagram, XYDiagram).Rotated
            Dim args As New List(Of String)
            For Each pts In data
                For Each p In pts
                    If Not args.Contains(p.Argument) Then args.Add(p.Argument)
                Next
            Next
            If args.Count = 0 Then Return
            Dim maxV = 0.0, minV = 0.0
            For Each pts In data
                For Each p In pts
                    maxV = Math.Max(maxV, p.Values(0))
                    minV = Math.Min(minV, p.Values(0))
                Next
            Next
            If maxV = minV Then maxV = minV + 1
            Dim legendW = If(m_legend.Visible AndAlso series.Count > 1, Math.Min(150, area.Width \ 4), 0)
            Dim labelSize = If(rotated, Math.Min(area.Width \ 4, CInt(args.Max(Function(a) g.MeasureString(a, Font).Width)) + 6), Font.Height + 6)
            Dim plot As Rectangle
            If rotated Then
                plot = New Rectangle(area.X + labelSize, area.Y, area.Width - labelSize - legendW - 40, area.Height - 4)
            Else
                plot = New Rectangle(area.X + 4, area.Y, area.Width - 8 - legendW, area.Height - labelSize)
            End If
            If plot.Width < 10 OrElse plot.Height < 10 Then Return
            Dim catSize = If(rotated, plot.Height, plot.Width) / args.Count
            Dim barSize = catSize * 0.7 / series.Count
            Dim span = maxV - minV
            Dim toPix = Function(v As Double) As Single
                            If rotated Then Return CSng(plot.X + (v - minV) / span * plot.Width)
                            Return CSng(plot.Bottom - (v - minV) / span * plot.Height)
                        End Function
            Dim zero = toPix(0)
            g.DrawRectangle(Pens.Gray, plot)
            For ci = 0 To args.Count - 1
                Dim text = args(ci)
                Dim sz = g.MeasureString(text, Font)
                If rotated Then
                    g.DrawString(text, Font, Brushes.Black, plot.X - sz.Width - 2, CSng(plot.Y + ci * catSize + catSize / 2 - sz.Height / 2))
                Else
                    g.DrawString(text, Font, Brushes.Black, CSng(plot.X + ci * catSize + catSize / 2 - sz.Width / 2), plot.Bottom + 2)
                End If
            Next
            Dim legendColors As New List(Of Color)
            For si = 0 To series.Count - 1
                Dim s = series(si)
                Dim lbl = If(s.Label, m_template.Label)
                Dim showLabels = lbl IsNot Nothing AndAlso lbl.Visible
                Dim first = Color.Empty
                For pi = 0 To data(si).Count - 1
                    Dim p = data(si)(pi)
                    Dim ci = args.IndexOf(p.Argument)
                    Dim c = PointColor(s, p, pi, si, False)
                    If first.IsEmpty Then first = c
                    Dim vpix = toPix(p.Values(0))
                    Dim offset = CSng(ci * catSize + catSize * 0.15 + si * barSize)
                    Dim r As RectangleF
                    If rotated Then
                        r = New RectangleF(Math.Min(zero, vpix), plot.Y + offset, Math.Abs(vpix - zero), CSng(barSize))
                    Else
                        r = New RectangleF(plot.X + offset, Math.Min(zero, vpix), CSng(barSize), Math.Abs(vpix - zero))
                    End If
                    Using br As New SolidBrush(c)
                        g.FillRectangle(br, r)
                    End Using
                    If showLabels Then
                        Dim text = FormatValue(s, p.Values(0), 0, False)
                        Dim sz = g.MeasureString(text, Font)
                        If rotated Then
                            g.DrawString(text, Font, Brushes.Black, r.Right + 2, r.Y + r.Height / 2 - sz.Height / 2)
                        Else
                            g.DrawString(text, Font, Brushes.Black, r.X + r.Width / 2 - sz.Width / 2, r.Y - sz.Height)
                        End If
                    End If
                Next
                legendColors.Add(If(first.IsEmpty, Palette(si Mod Palette.Length), first))
            Next
            If legendW > 0 Then DrawLegend(g, series.Select(Function(s) s.Name).ToList(), legendColors, New Rectangle(area.Right - legendW, area.Y, legendW, area.Height))
        End Sub
    End Class

End Namespace
