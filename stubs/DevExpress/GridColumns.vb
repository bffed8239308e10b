' Stand-in for the DevExpress grid columns (DevExpress.XtraGrid.Columns: GridColumn, its options, summary item and sort info).
Imports DevExpress.Data

Namespace DevExpress.XtraGrid.Columns

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowFocus As Boolean = True
        Public Property AllowMove As Boolean = True
        Public Property AllowShowHide As Boolean = True
        Public Property AllowSize As Boolean = True
        ''' <summary>
        ''' AllowSort and AllowGroup are plain Object values defaulting to True in this stub,
        ''' whereas DevExpress types them as DefaultBoolean, which also has a Default setting.
        ''' </summary>
        Public Property AllowSort As Object = True
        Public Property AllowGroup As Object = True
        Public Property FixedWidth As Boolean
        Public Property [ReadOnly] As Boolean
        Public Property ShowCaption As Boolean = True
        Public Property ShowInCustomizationForm As Boolean = True
        Public Property TabStop As Boolean = True
    End Class

    Public Class OptionsColumnFilter
        Public Property AllowAutoFilter As Boolean = True
        Public Property AllowFilter As Boolean = True
    End Class

    Public Class GridColumn
        Inherits System.ComponentModel.Component

        Friend View As DevExpress.XtraGrid.Views.Base.ColumnView
        Private _fieldName As String = ""
        Private _caption As String = ""
        Private _visible As Boolean = False
        Private _visibleIndex As Integer = -1
        Private _width As Integer = 75
        Private _columnEdit As DevExpress.XtraEditors.Repository.RepositoryItem
        Private _sortOrder As ColumnSortOrder = ColumnSortOrder.None
        Private _groupIndex As Integer = -1

        Public Sub New()
            SummaryItem = New GridColumnSummaryItem(Me)
        End Sub

        Public Property Name As String = ""

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(ByVal value As String)
                _fieldName = If(value, "")
                Changed()
            End Set
        End Property

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(ByVal value As String)
                _caption = If(value, "")
                Changed()
            End Set
        End Property

        ''' <summary>The caption shown in headers and exports (the field name when no caption is set).</summary>
        Public ReadOnly Property GetCaption As String
            Get
                If _caption <> "" Then Return _caption
                Return _fieldName
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                If _visible = value Then Return
                _visible = value
                If View IsNot Nothing Then
                    View.ColumnVisibilityChanged(Me)
                Else
                    If value AndAlso _visibleIndex < 0 Then _visibleIndex = Integer.MaxValue
                    If Not value Then _visibleIndex = -1
                End If
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(ByVal value As Integer)
                If View IsNot Nothing Then
                    View.MoveColumn(Me, value)
                Else
                    _visibleIndex = value
                    _visible = value >= 0
                End If
            End Set
        End Property

        Friend Sub SetWidthSilently(ByVal value As Integer)
            _width = value
        End Sub

        Friend Sub SetVisibleState(ByVal vis As Boolean, ByVal index As Integer)
            _visible = vis
            _visibleIndex = index
        End Sub

        ''' <summary>Position of the column in the view's column collection.</summary>
        Public ReadOnly Property AbsoluteIndex As Integer
            Get
                If View Is Nothing Then Return -1
                Return View.Columns.IndexOf(Me)
            End Get
        End Property

        ''' <summary>
        ''' Width takes any value in this stub, including one below MinWidth, whereas DevExpress
        ''' keeps a column's width at or above its MinWidth.
        ''' </summary>
        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(ByVal value As Integer)
                _width = value
                Changed()
            End Set
        End Property

        Public Property ColumnEdit As DevExpress.XtraEditors.Repository.RepositoryItem
            Get
                Return _columnEdit
            End Get
            Set(ByVal value As DevExpress.XtraEditors.Repository.RepositoryItem)
                _columnEdit = value
                Changed()
            End Set
        End Property

        Public Property SortOrder As ColumnSortOrder
            Get
                Return _sortOrder
            End Get
            Set(ByVal value As ColumnSortOrder)
                _sortOrder = value
                If View IsNot Nothing Then View.SortChangedFromColumn(Me)
            End Set
        End Property
        Friend Sub SetSortOrderSilently(ByVal value As ColumnSortOrder)
            _sortOrder = value
        End Sub

        ''' <summary>
        ''' Setting GroupIndex only stores the number in this stub and tells no view, whereas in
        ''' DevExpress it groups or ungroups the view by this column.
        ''' </summary>
        Public Property GroupIndex As Integer
            Get
                Return _groupIndex
            End Get
            Set(ByVal value As Integer)
                _groupIndex = value
            End Set
        End Property

        Public Property UnboundType As UnboundColumnType = UnboundColumnType.Bound
        Public Property UnboundExpression As String = ""
        Public Property Tag As Object
        Public Property ToolTip As String = ""
        Public Property MinWidth As Integer
        ''' <summary>
        ''' Fixed is typed as Object and only stored in this stub, whereas DevExpress takes a
        ''' FixedStyle and pins the column to the left or right edge of the view.
        ''' </summary>
        Public Property Fixed As Object
        Public Property BestFitMaxRowCount As Integer

        Public ReadOnly Property DisplayFormat As New DevExpress.Utils.FormatInfo()
        Public ReadOnly Property AppearanceCell As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property AppearanceHeader As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property OptionsColumn As New OptionsColumn()
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter()
        Public ReadOnly Property SummaryItem As GridColumnSummaryItem

        ''' <summary>
        ''' RealColumnEdit gives Nothing in this stub when no ColumnEdit is set, whereas DevExpress
        ''' returns the default editor for the column's data type.
        ''' </summary>
        Public ReadOnly Property RealColumnEdit As DevExpress.XtraEditors.Repository.RepositoryItem
            Get
                Return _columnEdit
            End Get
        End Property

        ''' <summary>
        ''' BestFit does nothing in this stub, whereas DevExpress resizes the column to fit its
        ''' header and cell contents.
        ''' </summary>
        Public Sub BestFit()
        End Sub

        Private Sub Changed()
            If View IsNot Nothing Then View.ColumnLayoutChanged()
        End Sub

        Public Overrides Function ToString() As String
            Return GetCaption
        End Function
    End Class

    Public Class GridColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumn)

        Private ReadOnly _view As DevExpress.XtraGrid.Views.Base.ColumnView

        Public Sub New(ByVal view As DevExpress.XtraGrid.Views.Base.ColumnView)
            _view = view
        End Sub

        ''' <summary>A column by field name (then by component name); Nothing when absent.</summary>
        Default Public Overloads ReadOnly Property Item(ByVal fieldName As String) As GridColumn
            Get
                For Each c As GridColumn In Me
                    If String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
                Next
                For Each c As GridColumn In Me
                    If String.Equals(c.Name, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
                Next
                Return Nothing
            End Get
        End Property

        Public Function ColumnByFieldName(ByVal fieldName As String) As GridColumn
            Return Item(fieldName)
        End Function

        Public Function ColumnByName(ByVal name As String) As GridColumn
            For Each c As GridColumn In Me
                If c.Name = name Then Return c
            Next
            Return Nothing
        End Function

        Public Sub AddRange(ByVal columns As GridColumn())
            For Each c As GridColumn In columns
                Add(c)
            Next
        End Sub

        Public Overloads Function AddField(ByVal fieldName As String) As GridColumn
            Dim c As New GridColumn()
            c.FieldName = fieldName
            c.Caption = fieldName
            Add(c)
            Return c
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As GridColumn)
            MyBase.InsertItem(index, item)
            item.View = _view
            If _view IsNot Nothing Then _view.ColumnsChanged()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Dim c As GridColumn = Me(index)
            MyBase.RemoveItem(index)
            c.View = Nothing
            If _view IsNot Nothing Then _view.ColumnsChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each c As GridColumn In Me
                c.View = Nothing
            Next
            MyBase.ClearItems()
            If _view IsNot Nothing Then _view.ColumnsChanged()
        End Sub
    End Class

    Public Class GridColumnSummaryItem
        Inherits DevExpress.XtraGrid.GridSummaryItem
        Public Sub New(ByVal column As GridColumn)
            Me.Column = column
        End Sub
        Public Overrides Property FieldName As String
            Get
                If MyBase.FieldName <> "" Then Return MyBase.FieldName
                If Column IsNot Nothing Then Return Column.FieldName
                Return ""
            End Get
            Set(ByVal value As String)
                MyBase.FieldName = value
            End Set
        End Property
    End Class

    Public Class GridColumnSortInfo
        Public Sub New(ByVal column As GridColumn, ByVal sortOrder As ColumnSortOrder)
            Me.Column = column
            Me.SortOrder = sortOrder
        End Sub
        Public Property Column As GridColumn
        Public Property SortOrder As ColumnSortOrder
    End Class

    Public Class GridColumnSortInfoCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumnSortInfo)

        Private ReadOnly _view As DevExpress.XtraGrid.Views.Base.ColumnView
        Friend Suspend As Boolean

        Public Sub New(ByVal view As DevExpress.XtraGrid.Views.Base.ColumnView)
            _view = view
        End Sub

        Public Sub AddRange(ByVal items As GridColumnSortInfo())
            Suspend = True
            For Each i As GridColumnSortInfo In items
                Add(i)
            Next
            Suspend = False
            Changed()
        End Sub

        Public Sub ClearAndAddRange(ByVal items As GridColumnSortInfo())
            Suspend = True
            Clear()
            AddRange(items)
        End Sub

        Public Sub ClearAndAddRange(ByVal items As GridColumnSortInfo(), ByVal groupCount As Integer)
            ClearAndAddRange(items)
            If _view IsNot Nothing Then _view.GroupCount = groupCount
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As GridColumnSortInfo)
            MyBase.InsertItem(index, item)
            If item.Column IsNot Nothing Then item.Column.SetSortOrderSilently(item.SortOrder)
            Changed()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Dim it As GridColumnSortInfo = Me(index)
            MyBase.RemoveItem(index)
            If it.Column IsNot Nothing Then it.Column.SetSortOrderSilently(ColumnSortOrder.None)
            Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each it As GridColumnSortInfo In Me
                If it.Column IsNot Nothing Then it.Column.SetSortOrderSilently(ColumnSortOrder.None)
            Next
            MyBase.ClearItems()
            Changed()
        End Sub

        Private Sub Changed()
            If Not Suspend AndAlso _view IsNot Nothing Then _view.SortInfoChanged()
        End Sub
    End Class

End Namespace
