' Stand-in for the DevExpress grid views (DevExpress.XtraGrid.Views.Base.BaseView/ColumnView, DevExpress.XtraGrid.Views.Grid.GridView and its option objects).
Imports System.Reflection
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid.Views.Base

    Public Class BaseView
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Private _grid As DevExpress.XtraGrid.GridControl
        Public Property Name As String = ""
        Public Property ViewCaption As String = ""
        Public Property Tag As Object

        Public Property GridControl As DevExpress.XtraGrid.GridControl
            Get
                Return _grid
            End Get
            Set(ByVal value As DevExpress.XtraGrid.GridControl)
                If _grid Is value Then Return
                _grid = value
                OnGridControlChanged()
            End Set
        End Property

        Protected Overridable Sub OnGridControlChanged()
        End Sub

        Friend InitCount As Integer
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
            InitCount += 1
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            If InitCount > 0 Then InitCount -= 1
            If InitCount = 0 Then OnEndInit()
        End Sub
        Protected Overridable Sub OnEndInit()
        End Sub
    End Class

    ''' <summary>
    ''' The data side of the grid: the bound list, the row handles in view order (sorted, filtered, grouped), cell values,
    ''' editing, validation and commit, summaries, layout and export. The GridControl paints it through a DataGridView.
    ''' </summary>
    Partial Public Class ColumnView
        Inherits BaseView

        Friend Enum RowKind
            Data
            Group
            GroupFooter
            NewItem
            AutoFilter
        End Enum

        Friend Class DisplayRow
            Public Kind As RowKind
            Public Handle As Integer
            Public Level As Integer
            Public Group As GroupInfo
        End Class

        Friend Class GroupInfo
            Public Handle As Integer
            Public Level As Integer
            Public Column As GridColumn
            Public Value As Object
            Public FirstRow As Integer
            Public LastRow As Integer
            Public Expanded As Boolean
            Public Summaries As New Dictionary(Of DevExpress.XtraGrid.GridSummaryItem, Object)
        End Class

        Private ReadOnly _columns As GridColumnCollection
        Private ReadOnly _sortInfo As GridColumnSortInfoCollection
        Private ReadOnly _groupSummary As New DevExpress.XtraGrid.GridGroupSummaryItemCollection()

        Private _list As IList
        Private _bindingList As IBindingList
        Private _props As PropertyDescriptorCollection
        Private ReadOnly _rows As New List(Of Integer)
        Private ReadOnly _display As New List(Of DisplayRow)
        Private ReadOnly _groups As New List(Of GroupInfo)
        Private _dirty As Boolean
        Private _building As Boolean
        Private _scheduled As Boolean

        ''' <summary>List indexes of the data rows in view order (row handle = position).</summary>
        Friend ReadOnly Property Rows As List(Of Integer)
            Get
                EnsureBuilt()
                Return _rows
            End Get
        End Property

        Friend ReadOnly Property Display As List(Of DisplayRow)
            Get
                EnsureBuilt()
                Return _display
            End Get
        End Property

        Friend ReadOnly Property Groups As List(Of GroupInfo)
            Get
                EnsureBuilt()
                Return _groups
            End Get
        End Property

        ''' <summary>Rebuilds now when the list changed since the last build.</summary>
        Friend Sub EnsureBuilt()
            If _dirty AndAlso Not _building Then Rebuild(True)
        End Sub

        Private Sub ScheduleRefresh()
            Dim g As DevExpress.XtraGrid.GridControl = GridControl
            If _scheduled OrElse g Is Nothing OrElse Not g.IsHandleCreated Then Return
            _scheduled = True
            Try
                g.BeginInvoke(New MethodInvoker(Sub()
                                                    _scheduled = False
                                                    If _updateCount = 0 Then EnsureBuilt()
                                                End Sub))
            Catch
                _scheduled = False
            End Try
        End Sub
        Private _focused As Integer = DevExpress.XtraGrid.GridControl.InvalidRowHandle
        Private _focusedColumn As GridColumn
        Private _newRow As Object
        Private _rowDirty As Boolean
        Private _addingNew As Boolean
        Private _updateCount As Integer
        Private _groupCount As Integer
        Private ReadOnly _selected As New List(Of Object)
        Friend ReadOnly ColumnErrors As New Dictionary(Of GridColumn, String)
        Friend ReadOnly Filters As New Dictionary(Of GridColumn, String)
        Private ReadOnly _expanded As New Dictionary(Of String, Boolean)

        Public Sub New()
            _columns = New GridColumnCollection(Me)
            _sortInfo = New GridColumnSortInfoCollection(Me)
        End Sub

#Region "Events"
        Public Event CellValueChanged As CellValueChangedEventHandler
        Public Event CellValueChanging As CellValueChangedEventHandler
        Public Event CustomColumnDisplayText As CustomColumnDisplayTextEventHandler
        Public Event CustomUnboundColumnData As CustomColumnDataEventHandler
        Public Event CustomSummaryCalculate(ByVal sender As Object, ByVal e As DevExpress.Data.CustomSummaryEventArgs)
        Public Event DoubleClick As EventHandler
        Public Event Click As EventHandler
        Public Event DragObjectOver As DragObjectOverEventHandler
        Public Event FocusedColumnChanged As FocusedColumnChangedEventHandler
        Public Event FocusedRowChanged As FocusedRowChangedEventHandler
        Public Event InvalidRowException As InvalidRowExceptionEventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event KeyPress As KeyPressEventHandler
        Public Event MouseDown As MouseEventHandler
        Public Event Layout As EventHandler
        Public Event RowUpdated As RowObjectEventHandler
        Public Event ShowingEditor As CancelEventHandler
        Public Event ShownEditor As EventHandler
        Public Event HiddenEditor As EventHandler
        Public Event ValidateRow As ValidateRowEventHandler
        Public Event ValidatingEditor(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs)
        Public Event InitNewRow(ByVal sender As Object, ByVal e As EventArgs)
        Public Event RowCellStyle As RowCellStyleEventHandler
        Public Event CustomDrawFooterCell As FooterCellCustomDrawEventHandler
        Public Event CustomDrawRowFooterCell As FooterCellCustomDrawEventHandler
        Public Event CustomDrawRowFooter As RowObjectCustomDrawEventHandler
#End Region

#Region "Structure"
        Public ReadOnly Property Columns As GridColumnCollection
            Get
                Return _columns
            End Get
        End Property

        Public ReadOnly Property SortInfo As GridColumnSortInfoCollection
            Get
                Return _sortInfo
            End Get
        End Property

        Public ReadOnly Property GroupSummary As DevExpress.XtraGrid.GridGroupSummaryItemCollection
            Get
                Return _groupSummary
            End Get
        End Property

        Public Property GroupCount As Integer
            Get
                Return Math.Min(_groupCount, _sortInfo.Count)
            End Get
            Set(ByVal value As Integer)
                _groupCount = Math.Max(0, value)
                RefreshData()
                ColumnLayoutChanged()
            End Set
        End Property

        ''' <summary>The visible columns ordered by VisibleIndex.</summary>
        Public ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Dim l As New List(Of GridColumn)
                For Each c As GridColumn In _columns
                    If c.Visible AndAlso c.VisibleIndex >= 0 Then l.Add(c)
                Next
                Dim order As New Dictionary(Of GridColumn, Integer)
                For i As Integer = 0 To l.Count - 1
                    order(l(i)) = i
                Next
                l.Sort(Function(a, b)
                           Dim r As Integer = a.VisibleIndex.CompareTo(b.VisibleIndex)
                           If r = 0 Then r = order(a).CompareTo(order(b))
                           Return r
                       End Function)
                Return l
            End Get
        End Property

        Friend Function GroupedColumns() As List(Of GridColumn)
            Dim l As New List(Of GridColumn)
            For i As Integer = 0 To GroupCount - 1
                If _sortInfo(i).Column IsNot Nothing Then l.Add(_sortInfo(i).Column)
            Next
            Return l
        End Function

        ''' <summary>Renumbers VisibleIndex 0..n-1 over the visible columns.</summary>
        Private Sub RenumberVisible(ByVal vis As List(Of GridColumn))
            For i As Integer = 0 To vis.Count - 1
                vis(i).SetVisibleState(True, i)
            Next
        End Sub

        Friend Sub ColumnVisibilityChanged(ByVal col As GridColumn)
            Dim vis As List(Of GridColumn) = VisibleColumns
            vis.Remove(col)
            If col.Visible Then
                vis.Add(col)
            Else
                col.SetVisibleState(False, -1)
            End If
            RenumberVisible(vis)
            ColumnLayoutChanged()
        End Sub

        Friend Sub MoveColumn(ByVal col As GridColumn, ByVal index As Integer)
            If index < 0 Then
                col.SetVisibleState(False, -1)
                RenumberVisible(VisibleColumns)
            Else
                Dim vis As List(Of GridColumn) = VisibleColumns
                vis.Remove(col)
                vis.Insert(Math.Min(index, vis.Count), col)
                RenumberVisible(vis)
            End If
            ColumnLayoutChanged()
        End Sub

        Friend Sub ColumnsChanged()
            ColumnLayoutChanged()
        End Sub

        Friend Sub ColumnLayoutChanged()
            If _updateCount > 0 OrElse InitCount > 0 Then Return
            If GridControl IsNot Nothing Then GridControl.ViewLayoutChanged(Me)
        End Sub

        Friend Sub SortInfoChanged()
            RefreshData()
            ColumnLayoutChanged()
        End Sub

        Friend Sub SortChangedFromColumn(ByVal col As GridColumn)
            For i As Integer = _sortInfo.Count - 1 To 0 Step -1
                If _sortInfo(i).Column Is col Then
                    _sortInfo.Suspend = True
                    _sortInfo.RemoveAt(i)
                    _sortInfo.Suspend = False
                End If
            Next
            If col.SortOrder <> ColumnSortOrder.None Then
                Dim so As ColumnSortOrder = col.SortOrder
                _sortInfo.Suspend = True
                _sortInfo.Add(New GridColumnSortInfo(col, so))
                _sortInfo.Suspend = False
            End If
            RefreshData()
        End Sub

        Public Sub BeginUpdate()
            _updateCount += 1
        End Sub

        Public Sub EndUpdate()
            If _updateCount > 0 Then _updateCount -= 1
            If _updateCount = 0 Then
                RefreshData()
            End If
        End Sub

        Public Sub BeginDataUpdate()
            BeginUpdate()
        End Sub

        Public Sub EndDataUpdate()
            EndUpdate()
        End Sub

        Public Sub BeginSort()
            BeginUpdate()
        End Sub

        Public Sub EndSort()
            EndUpdate()
        End Sub

        ''' <summary>
        ''' This stub rebuilds the row list from the data source through RefreshData, where
        ''' DevExpress only recalculates and redraws the view's layout.
        ''' </summary>
        Public Sub LayoutChanged()
            RefreshData()
        End Sub

        Public Sub RefreshData()
            If _updateCount > 0 OrElse InitCount > 0 OrElse _building Then
                _dirty = True
                Return
            End If
            Rebuild(True)
        End Sub

        Public Sub RefreshRow(ByVal rowHandle As Integer)
            ' The row handle is ignored and the whole grid is repainted, where DevExpress
            ' refreshes only the given row.
            If GridControl IsNot Nothing Then GridControl.InvalidateGrid()
        End Sub

        Public Sub Invalidate()
            If GridControl IsNot Nothing Then GridControl.InvalidateGrid()
        End Sub

        Public Sub ForceInitialize()
            Rebuild(False)
        End Sub

        Public Sub PopulateColumns()
            If _props Is Nothing Then Return
            BeginUpdate()
            _columns.Clear()
            For Each p As PropertyDescriptor In _props
                Dim c As New GridColumn()
                c.FieldName = p.Name
                c.Caption = p.DisplayName
                c.Name = "col" & p.Name
                _columns.Add(c)
                c.Visible = True
            Next
            EndUpdate()
        End Sub

        Protected Overrides Sub OnEndInit()
            ' the columns added while initializing reach the grid's surface now
            ColumnLayoutChanged()
            RefreshData()
        End Sub
#End Region

#Region "Data source"
        ''' <summary>Binds the view to the grid's data source (BindingSource, DataTable, DataView, DataSet + member or any IList).</summary>
        Friend Sub SetDataSource(ByVal dataSource As Object, ByVal dataMember As String)
            If _bindingList IsNot Nothing Then RemoveHandler _bindingList.ListChanged, AddressOf OnListChanged
            _list = Nothing
            _bindingList = Nothing
            _props = Nothing
            _newRow = Nothing
            _rowDirty = False
            If dataSource IsNot Nothing Then
                Try
                    _list = TryCast(ListBindingHelper.GetList(dataSource, If(dataMember, "")), IList)
                Catch
                    _list = Nothing
                End Try
            End If
            If _list IsNot Nothing Then
                _bindingList = TryCast(_list, IBindingList)
                If _bindingList IsNot Nothing Then AddHandler _bindingList.ListChanged, AddressOf OnListChanged
                Try
                    _props = ListBindingHelper.GetListItemProperties(_list)
                Catch
                    _props = Nothing
                End Try
                If _columns.Count = 0 Then PopulateColumns()
            End If
            RefreshData()
        End Sub

        Private Sub OnListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            If _addingNew Then Return
            If e.ListChangedType = ListChangedType.PropertyDescriptorAdded OrElse e.ListChangedType = ListChangedType.PropertyDescriptorDeleted OrElse e.ListChangedType = ListChangedType.PropertyDescriptorChanged Then
                Try
                    _props = ListBindingHelper.GetListItemProperties(_list)
                Catch
                End Try
            End If
            If e.ListChangedType = ListChangedType.Reset AndAlso _newRow IsNot Nothing Then
                ' A reload drops a pending new row.
                If Not ListContains(_newRow) Then
                    _newRow = Nothing
                    _rowDirty = False
                End If
            End If
            _dirty = True
            ScheduleRefresh()
        End Sub

        Private Function ListContains(ByVal item As Object) As Boolean
            If _list Is Nothing Then Return False
            For i As Integer = 0 To _list.Count - 1
                If SameItem(_list(i), item) Then Return True
            Next
            Return False
        End Function

        Friend ReadOnly Property DataList As IList
            Get
                Return _list
            End Get
        End Property

        Private Shared Function SameItem(ByVal a As Object, ByVal b As Object) As Boolean
            If a Is Nothing OrElse b Is Nothing Then Return False
            If a Is b Then Return True
            Dim da As DataRowView = TryCast(a, DataRowView)
            Dim db As DataRowView = TryCast(b, DataRowView)
            If da IsNot Nothing AndAlso db IsNot Nothing Then Return da.Row Is db.Row
            Return False
        End Function

        Private Function FindProperty(ByVal fieldName As String) As PropertyDescriptor
            If _props Is Nothing OrElse String.IsNullOrEmpty(fieldName) Then Return Nothing
            Dim p As PropertyDescriptor = _props.Find(fieldName, True)
            Return p
        End Function

        Private Function IsUnbound(ByVal col As GridColumn) As Boolean
            If col Is Nothing Then Return True
            If col.UnboundType <> UnboundColumnType.Bound Then Return True
            Return FindProperty(col.FieldName) Is Nothing
        End Function

        ''' <summary>The list item of a row handle (the DataRowView for tables); Nothing for group, filter and empty new-item rows.</summary>
        Friend Function GetRowObject(ByVal rowHandle As Integer) As Object
            If _list Is Nothing Then Return Nothing
            If rowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle Then Return _newRow
            If rowHandle >= 0 AndAlso rowHandle < Rows.Count Then
                Dim i As Integer = Rows(rowHandle)
                If i < _list.Count Then Return _list(i)
            End If
            Return Nothing
        End Function

        Private Function ListIndexOf(ByVal item As Object) As Integer
            If _list Is Nothing OrElse item Is Nothing Then Return -1
            For i As Integer = 0 To _list.Count - 1
                If SameItem(_list(i), item) Then Return i
            Next
            Return -1
        End Function

        Friend Function FindHandle(ByVal item As Object) As Integer
            If item Is Nothing Then Return DevExpress.XtraGrid.GridControl.InvalidRowHandle
            If SameItem(item, _newRow) Then Return DevExpress.XtraGrid.GridControl.NewItemRowHandle
            For h As Integer = 0 To Rows.Count - 1
                If SameItem(_list(Rows(h)), item) Then Return h
            Next
            Return DevExpress.XtraGrid.GridControl.InvalidRowHandle
        End Function

        ''' <summary>Reads a cell of a list item (bound field or unbound column).</summary>
        Private Function GetItemValue(ByVal item As Object, ByVal listIndex As Integer, ByVal col As GridColumn) As Object
            If item Is Nothing OrElse col Is Nothing Then Return Nothing
            If IsUnbound(col) Then
                Dim e As New CustomColumnDataEventArgs(col, listIndex, Nothing, True)
                e.Row = item
                RaiseEvent CustomUnboundColumnData(Me, e)
                Return e.Value
            End If
            Try
                Return FindProperty(col.FieldName).GetValue(item)
            Catch
                Return Nothing
            End Try
        End Function

        Private Function GetItemValue(ByVal item As Object, ByVal listIndex As Integer, ByVal fieldName As String) As Object
            Dim col As GridColumn = _columns(fieldName)
            If col IsNot Nothing Then Return GetItemValue(item, listIndex, col)
            Dim p As PropertyDescriptor = FindProperty(fieldName)
            If p Is Nothing OrElse item Is Nothing Then Return Nothing
            Try
                Return p.GetValue(item)
            Catch
                Return Nothing
            End Try
        End Function
#End Region

#Region "Building the rows"
        Private Function PassesFilter(ByVal listIndex As Integer) As Boolean
            If Filters.Count = 0 Then Return True
            Dim item As Object = _list(listIndex)
            For Each kv As KeyValuePair(Of GridColumn, String) In Filters
                If String.IsNullOrEmpty(kv.Value) Then Continue For
                Dim v As Object = GetItemValue(item, listIndex, kv.Key)
                Dim txt As String = FormatCellText(Integer.MinValue, kv.Key, v, False)
                If Not txt.StartsWith(kv.Value, StringComparison.CurrentCultureIgnoreCase) AndAlso txt.IndexOf(kv.Value, StringComparison.CurrentCultureIgnoreCase) < 0 Then Return False
            Next
            Return True
        End Function

        Friend Shared Function CompareValues(ByVal a As Object, ByVal b As Object) As Integer
            Dim an As Boolean = a Is Nothing OrElse IsDBNull(a)
            Dim bn As Boolean = b Is Nothing OrElse IsDBNull(b)
            If an AndAlso bn Then Return 0
            If an Then Return -1
            If bn Then Return 1
            Try
                If TypeOf a Is String OrElse TypeOf b Is String Then Return String.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCultureIgnoreCase)
                If IsNumeric(a) AndAlso IsNumeric(b) AndAlso Not TypeOf a Is DateTime Then Return Convert.ToDecimal(a).CompareTo(Convert.ToDecimal(b))
                If TypeOf a Is IComparable AndAlso a.GetType() Is b.GetType() Then Return DirectCast(a, IComparable).CompareTo(b)
            Catch
            End Try
            Return String.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCultureIgnoreCase)
        End Function

        Private Function GroupKey(ByVal level As Integer, ByVal values As Object()) As String
            Dim sb As New System.Text.StringBuilder()
            For i As Integer = 0 To level
                sb.Append(Convert.ToString(values(i))).Append(ChrW(1))
            Next
            Return sb.ToString()
        End Function

        ''' <summary>Recomputes row handles, groups and summaries from the list and refreshes the grid.</summary>
        Friend Sub Rebuild(ByVal raiseLayout As Boolean)
            If _building Then
                _dirty = True
                Return
            End If
            _building = True
            Try
                RebuildCore(raiseLayout)
            Finally
                _building = False
            End Try
            Dim oldFocused As Integer = _lastOldFocused
            If GridControl IsNot Nothing Then GridControl.ViewDataChanged(Me)
            If _focused <> oldFocused Then RaiseFocusedRowChanged(oldFocused, _focused)
            If raiseLayout Then RaiseEvent Layout(Me, EventArgs.Empty)
        End Sub

        Private _forceFocusIndex As Integer = -1

        Private Sub RebuildCore(ByVal raiseLayout As Boolean)
            _dirty = False
            Dim focusedItem As Object = GetRowObject(_focused)
            Dim oldFocused As Integer = _focused
            _rows.Clear()
            _display.Clear()
            _groups.Clear()
            If _list IsNot Nothing Then
                Dim idx As New List(Of Integer)
                For i As Integer = 0 To _list.Count - 1
                    Dim it As Object = _list(i)
                    If _newRow IsNot Nothing AndAlso SameItem(it, _newRow) Then Continue For
                    Dim drv As DataRowView = TryCast(it, DataRowView)
                    If drv IsNot Nothing AndAlso drv.IsNew AndAlso Not drv.IsEdit AndAlso drv.Row.RowState = DataRowState.Detached Then
                        ' a new row added through the list by other code and not yet ended: show it like a data row
                    End If
                    If PassesFilter(i) Then idx.Add(i)
                Next
                Dim sorts As New List(Of GridColumnSortInfo)
                For Each s As GridColumnSortInfo In _sortInfo
                    If s.Column IsNot Nothing AndAlso s.SortOrder <> ColumnSortOrder.None Then sorts.Add(s)
                Next
                If sorts.Count > 0 Then
                    Dim keys As New Dictionary(Of Integer, Object())
                    For Each i As Integer In idx
                        Dim k(sorts.Count - 1) As Object
                        For s As Integer = 0 To sorts.Count - 1
                            k(s) = GetItemValue(_list(i), i, sorts(s).Column)
                        Next
                        keys(i) = k
                    Next
                    Dim arr As Integer() = idx.ToArray()
                    ' stable sort on the sort keys, list order breaking ties
                    Dim pos As New Dictionary(Of Integer, Integer)
                    For p As Integer = 0 To arr.Length - 1
                        pos(arr(p)) = p
                    Next
                    Array.Sort(arr, Function(x, y)
                                        For s As Integer = 0 To sorts.Count - 1
                                            Dim r As Integer = CompareValues(keys(x)(s), keys(y)(s))
                                            If sorts(s).SortOrder = ColumnSortOrder.Descending Then r = -r
                                            If r <> 0 Then Return r
                                        Next
                                        Return pos(x).CompareTo(pos(y))
                                    End Function)
                    idx = New List(Of Integer)(arr)
                End If
                Rows.AddRange(idx)
            End If

            Dim ov As GridOptionsView = TryCast(GetOptionsView(), GridOptionsView)
            If ov IsNot Nothing AndAlso ov.ShowAutoFilterRow Then Display.Add(New DisplayRow With {.Kind = RowKind.AutoFilter, .Handle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle})
            Dim nip As NewItemRowPosition = NewItemRowPosition.None
            If ov IsNot Nothing AndAlso CanAddRows() Then nip = ov.NewItemRowPosition
            If nip = NewItemRowPosition.Top Then Display.Add(New DisplayRow With {.Kind = RowKind.NewItem, .Handle = DevExpress.XtraGrid.GridControl.NewItemRowHandle})

            Dim gcols As List(Of GridColumn) = GroupedColumns()
            If gcols.Count = 0 Then
                For h As Integer = 0 To Rows.Count - 1
                    Display.Add(New DisplayRow With {.Kind = RowKind.Data, .Handle = h})
                Next
            Else
                BuildGroups(gcols, 0, 0, Rows.Count - 1)
            End If
            If nip = NewItemRowPosition.Bottom Then Display.Add(New DisplayRow With {.Kind = RowKind.NewItem, .Handle = DevExpress.XtraGrid.GridControl.NewItemRowHandle})

            ComputeSummaries()

            ' keep the focus on the same item where it still exists
            If _focused >= 0 OrElse _focused = DevExpress.XtraGrid.GridControl.InvalidRowHandle Then
                Dim h As Integer = FindHandle(focusedItem)
                If _forceFocusIndex >= 0 Then
                    h = If(Rows.Count = 0, DevExpress.XtraGrid.GridControl.InvalidRowHandle, Math.Min(_forceFocusIndex, Rows.Count - 1))
                    _forceFocusIndex = -1
                ElseIf h = DevExpress.XtraGrid.GridControl.InvalidRowHandle Then
                    If Rows.Count = 0 Then
                        h = DevExpress.XtraGrid.GridControl.InvalidRowHandle
                    ElseIf oldFocused >= 0 Then
                        h = Math.Min(oldFocused, Rows.Count - 1)
                    Else
                        h = 0
                    End If
                End If
                _focused = h
            ElseIf _focused = DevExpress.XtraGrid.GridControl.NewItemRowHandle AndAlso nip = NewItemRowPosition.None AndAlso _newRow Is Nothing Then
                _focused = If(Rows.Count > 0, 0, DevExpress.XtraGrid.GridControl.InvalidRowHandle)
            End If
            ' a reload puts the bound position back to the first row; it follows the kept focus again
            SyncPosition()
            _lastOldFocused = oldFocused
        End Sub

        Private _lastOldFocused As Integer

        Private Sub BuildGroups(ByVal gcols As List(Of GridColumn), ByVal level As Integer, ByVal first As Integer, ByVal last As Integer)
            Dim col As GridColumn = gcols(level)
            Dim h As Integer = first
            While h <= last
                Dim v As Object = GetRowCellValue(h, col)
                Dim e As Integer = h
                While e + 1 <= last AndAlso CompareValues(GetRowCellValue(e + 1, col), v) = 0
                    e += 1
                End While
                Dim g As New GroupInfo With {.Handle = -(Groups.Count + 1), .Level = level, .Column = col, .Value = v, .FirstRow = h, .LastRow = e}
                Dim key As String = level & ChrW(2) & GroupPath(gcols, level, h)
                Dim exp As Boolean
                If Not _expanded.TryGetValue(key, exp) Then exp = AutoExpand()
                g.Expanded = exp
                Groups.Add(g)
                Display.Add(New DisplayRow With {.Kind = RowKind.Group, .Handle = g.Handle, .Level = level, .Group = g})
                If g.Expanded Then
                    If level + 1 < gcols.Count Then
                        BuildGroups(gcols, level + 1, h, e)
                    Else
                        For r As Integer = h To e
                            Display.Add(New DisplayRow With {.Kind = RowKind.Data, .Handle = r, .Level = level + 1})
                        Next
                    End If
                End If
                If ShowGroupFooter(g.Expanded) Then Display.Add(New DisplayRow With {.Kind = RowKind.GroupFooter, .Handle = g.Handle, .Level = level, .Group = g})
                h = e + 1
            End While
        End Sub

        Private Function GroupPath(ByVal gcols As List(Of GridColumn), ByVal level As Integer, ByVal h As Integer) As String
            Dim sb As New System.Text.StringBuilder()
            For i As Integer = 0 To level
                sb.Append(Convert.ToString(GetRowCellValue(h, gcols(i)))).Append(ChrW(1))
            Next
            Return sb.ToString()
        End Function

        Friend Sub SetGroupExpanded(ByVal g As GroupInfo, ByVal value As Boolean)
            Dim gcols As List(Of GridColumn) = GroupedColumns()
            _expanded(g.Level & ChrW(2) & GroupPath(gcols, g.Level, g.FirstRow)) = value
            RefreshData()
        End Sub

        Protected Overridable Function AutoExpand() As Boolean
            Return False
        End Function

        Protected Overridable Function ShowGroupFooter(ByVal expanded As Boolean) As Boolean
            Return False
        End Function

        Friend Overridable Function GetOptionsView() As Object
            Return Nothing
        End Function

        Friend Overridable Function IsEditable() As Boolean
            Return True
        End Function

        Friend Overridable Function CanAddRows() As Boolean
            Return IsEditable()
        End Function

        Friend Overridable Function CanDeleteRows() As Boolean
            Return IsEditable()
        End Function

        Friend Function GetGroup(ByVal rowHandle As Integer) As GroupInfo
            If rowHandle >= 0 OrElse rowHandle < -Groups.Count Then Return Nothing
            Return Groups(-rowHandle - 1)
        End Function

        ''' <summary>
        ''' Only the groups that are already built get marked here. Child groups under a collapsed
        ''' parent are not in Groups yet, so after the rebuild they keep their stored state or the
        ''' AutoExpand default. DevExpress, by contrast, expands group rows at every level in one
        ''' call.
        ''' </summary>
        Public Sub ExpandAllGroups()
            For Each g As GroupInfo In Groups
                _expanded(g.Level & ChrW(2) & GroupPath(GroupedColumns(), g.Level, g.FirstRow)) = True
            Next
            RefreshData()
        End Sub

        Public Sub CollapseAllGroups()
            For Each g As GroupInfo In Groups
                _expanded(g.Level & ChrW(2) & GroupPath(GroupedColumns(), g.Level, g.FirstRow)) = False
            Next
            RefreshData()
        End Sub

        Public Sub ExpandGroupRow(ByVal rowHandle As Integer)
            Dim g As GroupInfo = GetGroup(rowHandle)
            If g IsNot Nothing Then SetGroupExpanded(g, True)
        End Sub

        Public Sub CollapseGroupRow(ByVal rowHandle As Integer)
            Dim g As GroupInfo = GetGroup(rowHandle)
            If g IsNot Nothing Then SetGroupExpanded(g, False)
        End Sub

        Public Function IsGroupRow(ByVal rowHandle As Integer) As Boolean
            Return GetGroup(rowHandle) IsNot Nothing
        End Function

        Public Function GetRowExpanded(ByVal rowHandle As Integer) As Boolean
            Dim g As GroupInfo = GetGroup(rowHandle)
            Return g IsNot Nothing AndAlso g.Expanded
        End Function
#End Region

#Region "Summaries"
        Private Function ComputeSummary(ByVal item As DevExpress.XtraGrid.GridSummaryItem, ByVal first As Integer, ByVal last As Integer, ByVal isTotal As Boolean, ByVal groupHandle As Integer) As Object
            If item Is Nothing OrElse item.SummaryType = SummaryItemType.None Then Return Nothing
            Dim field As String = item.FieldName
            Dim col As GridColumn = _columns(field)
            If col Is Nothing Then col = item.Column
            If item.SummaryType = SummaryItemType.Custom Then
                Dim e As New CustomSummaryEventArgs With {.IsTotalSummary = isTotal, .Item = item, .GroupRowHandle = groupHandle, .SummaryProcess = CustomSummaryProcess.Start, .RowHandle = groupHandle}
                RaiseEvent CustomSummaryCalculate(Me, e)
                If Not e.TotalValueReady Then
                    For h As Integer = first To last
                        e.SummaryProcess = CustomSummaryProcess.Calculate
                        e.RowHandle = h
                        e.FieldValue = If(col IsNot Nothing, GetRowCellValue(h, col), GetRowCellValue(h, field))
                        RaiseEvent CustomSummaryCalculate(Me, e)
                        If e.TotalValueReady Then Exit For
                    Next
                End If
                If Not e.TotalValueReady Then
                    e.SummaryProcess = CustomSummaryProcess.Finalize
                    e.RowHandle = groupHandle
                    RaiseEvent CustomSummaryCalculate(Me, e)
                End If
                Return e.TotalValue
            End If
            Dim count As Integer = 0
            Dim sum As Decimal = 0
            Dim best As Object = Nothing
            For h As Integer = first To last
                Dim v As Object = If(col IsNot Nothing, GetRowCellValue(h, col), GetRowCellValue(h, field))
                If v Is Nothing OrElse IsDBNull(v) Then Continue For
                count += 1
                Select Case item.SummaryType
                    Case SummaryItemType.Sum, SummaryItemType.Average
                        Try
                            sum += Convert.ToDecimal(v)
                        Catch
                        End Try
                    Case SummaryItemType.Max
                        If best Is Nothing OrElse CompareValues(v, best) > 0 Then best = v
                    Case SummaryItemType.Min
                        If best Is Nothing OrElse CompareValues(v, best) < 0 Then best = v
                End Select
            Next
            Select Case item.SummaryType
                Case SummaryItemType.Sum : Return sum
                Case SummaryItemType.Average : Return If(count = 0, CObj(0D), CObj(sum / count))
                Case SummaryItemType.Count : Return If(item.FieldName = "" AndAlso col Is Nothing, last - first + 1, count)
                Case Else : Return best
            End Select
        End Function

        Private Sub ComputeSummaries()
            For Each c As GridColumn In _columns
                If c.SummaryItem.SummaryType <> SummaryItemType.None Then
                    c.SummaryItem.SummaryValue = ComputeSummary(c.SummaryItem, 0, Rows.Count - 1, True, DevExpress.XtraGrid.GridControl.InvalidRowHandle)
                Else
                    c.SummaryItem.SummaryValue = Nothing
                End If
            Next
            For Each g As GroupInfo In Groups
                g.Summaries.Clear()
                For Each s As DevExpress.XtraGrid.GridSummaryItem In _groupSummary
                    g.Summaries(s) = ComputeSummary(s, g.FirstRow, g.LastRow, False, g.Handle)
                Next
            Next
        End Sub

        Public Function GetGroupSummaryValue(ByVal rowHandle As Integer, ByVal item As DevExpress.XtraGrid.GridSummaryItem) As Object
            Dim g As GroupInfo = GetGroup(rowHandle)
            If g Is Nothing OrElse item Is Nothing Then Return Nothing
            Dim v As Object = Nothing
            g.Summaries.TryGetValue(item, v)
            Return v
        End Function

        Public Function GetGroupSummaryDisplayText(ByVal rowHandle As Integer, ByVal item As DevExpress.XtraGrid.GridSummaryItem) As String
            Return DevExpress.XtraGrid.GridSummaryItem.FormatSummary(item.DisplayFormat, GetGroupSummaryValue(rowHandle, item))
        End Function

        ''' <summary>The group summary shown in the column's group footer cell: Key = summary item, Value = value ("" when none).</summary>
        Public Function GetRowSummaryItem(ByVal rowHandle As Integer, ByVal column As GridColumn) As DictionaryEntry
            Dim g As GroupInfo = GetGroup(rowHandle)
            If g IsNot Nothing Then
                For Each s As DevExpress.XtraGrid.GridSummaryItem In _groupSummary
                    Dim gs As DevExpress.XtraGrid.GridGroupSummaryItem = TryCast(s, DevExpress.XtraGrid.GridGroupSummaryItem)
                    If gs IsNot Nothing AndAlso gs.ShowInGroupColumnFooter Is column Then
                        Dim v As Object = Nothing
                        g.Summaries.TryGetValue(s, v)
                        Return New DictionaryEntry(s, If(v, ""))
                    End If
                Next
            End If
            Return New DictionaryEntry(Nothing, "")
        End Function
#End Region

#Region "Row handles"
        Public ReadOnly Property DataRowCount As Integer
            Get
                Return Rows.Count
            End Get
        End Property

        ''' <summary>Number of data rows the view shows (after filtering); handles 0..RowCount-1.</summary>
        Public ReadOnly Property RowCount As Integer
            Get
                Return Rows.Count
            End Get
        End Property

        Public Function GetDataSourceRowIndex(ByVal rowHandle As Integer) As Integer
            If rowHandle >= 0 AndAlso rowHandle < Rows.Count Then Return Rows(rowHandle)
            If rowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle AndAlso _newRow IsNot Nothing Then Return ListIndexOf(_newRow)
            Return -1
        End Function

        Public Function GetRowHandle(ByVal dataSourceIndex As Integer) As Integer
            Dim h As Integer = Rows.IndexOf(dataSourceIndex)
            If h < 0 Then Return DevExpress.XtraGrid.GridControl.InvalidRowHandle
            Return h
        End Function

        Public Function GetVisibleIndex(ByVal rowHandle As Integer) As Integer
            Dim n As Integer = 0
            For Each d As DisplayRow In Display
                If d.Kind = RowKind.GroupFooter OrElse d.Kind = RowKind.AutoFilter Then Continue For
                If d.Handle = rowHandle AndAlso d.Kind <> RowKind.GroupFooter Then Return n
                n += 1
            Next
            Return -1
        End Function

        Public Function GetVisibleRowHandle(ByVal visibleIndex As Integer) As Integer
            Dim n As Integer = 0
            For Each d As DisplayRow In Display
                If d.Kind = RowKind.GroupFooter OrElse d.Kind = RowKind.AutoFilter Then Continue For
                If n = visibleIndex Then Return d.Handle
                n += 1
            Next
            Return DevExpress.XtraGrid.GridControl.InvalidRowHandle
        End Function

        Public Function IsValidRowHandle(ByVal rowHandle As Integer) As Boolean
            Return (rowHandle >= 0 AndAlso rowHandle < Rows.Count) OrElse GetGroup(rowHandle) IsNot Nothing OrElse rowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle
        End Function

        Public Function IsNewItemRow(ByVal rowHandle As Integer) As Boolean
            Return rowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle
        End Function

        Public Function IsDataRow(ByVal rowHandle As Integer) As Boolean
            Return rowHandle >= 0 AndAlso rowHandle < Rows.Count
        End Function

        Public Function IsFilterRow(ByVal rowHandle As Integer) As Boolean
            Return rowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle
        End Function

        Public Function GetRowLevel(ByVal rowHandle As Integer) As Integer
            Dim g As GroupInfo = GetGroup(rowHandle)
            If g IsNot Nothing Then Return g.Level
            Return GroupedColumns().Count
        End Function

        Public Function GetParentRowHandle(ByVal rowHandle As Integer) As Integer
            Dim g As GroupInfo = GetGroup(rowHandle)
            Dim level As Integer = If(g Is Nothing, GroupedColumns().Count, g.Level)
            Dim first As Integer = If(g Is Nothing, rowHandle, g.FirstRow)
            For Each p As GroupInfo In Groups
                If p.Level = level - 1 AndAlso p.FirstRow <= first AndAlso first <= p.LastRow Then Return p.Handle
            Next
            Return DevExpress.XtraGrid.GridControl.InvalidRowHandle
        End Function

        Public Function GetDataRow(ByVal rowHandle As Integer) As DataRow
            Dim drv As DataRowView = TryCast(GetRowObject(rowHandle), DataRowView)
            If drv Is Nothing Then Return Nothing
            Return drv.Row
        End Function

        Public Function GetRow(ByVal rowHandle As Integer) As Object
            Return GetRowObject(rowHandle)
        End Function

        Public Function GetFocusedRow() As Object
            Return GetRowObject(_focused)
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(_focused)
        End Function

        Public Function GetFocusedDataSourceRowIndex() As Integer
            Return GetDataSourceRowIndex(_focused)
        End Function

        ''' <summary>Handle of the first data row at or after startRowHandle whose cell equals value; InvalidRowHandle when none.</summary>
        Public Function LocateByValue(ByVal startRowHandle As Integer, ByVal column As GridColumn, ByVal value As Object) As Integer
            For h As Integer = Math.Max(0, startRowHandle) To Rows.Count - 1
                Dim v As Object = GetRowCellValue(h, column)
                If Object.Equals(v, value) OrElse (v IsNot Nothing AndAlso value IsNot Nothing AndAlso Not IsDBNull(v) AndAlso Not IsDBNull(value) AndAlso CompareValues(v, value) = 0) Then Return h
            Next
            Return DevExpress.XtraGrid.GridControl.InvalidRowHandle
        End Function

        Public Function LocateByValue(ByVal startRowHandle As Integer, ByVal fieldName As String, ByVal value As Object) As Integer
            Return LocateByValue(startRowHandle, _columns(fieldName), value)
        End Function

        Public Function LocateByDisplayText(ByVal startRowHandle As Integer, ByVal column As GridColumn, ByVal text As String) As Integer
            For h As Integer = Math.Max(0, startRowHandle) To Rows.Count - 1
                If GetRowCellDisplayText(h, column) = text Then Return h
            Next
            Return DevExpress.XtraGrid.GridControl.InvalidRowHandle
        End Function
#End Region

#Region "Focus and selection"
        Public Property FocusedRowHandle As Integer
            Get
                Return _focused
            End Get
            Set(ByVal value As Integer)
                If value >= Rows.Count AndAlso Rows.Count > 0 Then value = Rows.Count - 1
                If value >= 0 AndAlso Rows.Count = 0 Then value = DevExpress.XtraGrid.GridControl.InvalidRowHandle
                If value = _focused Then Return
                If Not LeaveRow() Then Return
                Dim prev As Integer = _focused
                _focused = value
                _selected.Clear()
                If GridControl IsNot Nothing Then GridControl.SyncFocus(Me)
                RaiseFocusedRowChanged(prev, value)
            End Set
        End Property

        ''' <summary>Called by the grid when the user moves to another row; returns False when the row may not be left.</summary>
        Friend Function LeaveRow() As Boolean
            If Not CloseEditor() Then Return False
            If _rowDirty OrElse (_newRow IsNot Nothing AndAlso _focused = DevExpress.XtraGrid.GridControl.NewItemRowHandle) Then
                Return CommitRow(_focused)
            End If
            Return True
        End Function

        Private Sub RaiseFocusedRowChanged(ByVal prev As Integer, ByVal focused As Integer)
            SyncPosition()
            RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, focused))
        End Sub

        ''' <summary>Keeps the bound BindingSource/CurrencyManager on the focused data row, as the form code reads bs.Current.</summary>
        Private Sub SyncPosition()
            If _list Is Nothing OrElse GridControl Is Nothing Then Return
            Dim li As Integer = GetDataSourceRowIndex(_focused)
            If li < 0 Then Return
            Try
                Dim bs As BindingSource = TryCast(GridControl.DataSource, BindingSource)
                If bs IsNot Nothing AndAlso String.IsNullOrEmpty(GridControl.DataMember) Then
                    If bs.Position <> li AndAlso li < bs.Count Then bs.Position = li
                ElseIf GridControl.DataSource IsNot Nothing AndAlso GridControl.BindingContext IsNot Nothing Then
                    Dim cm As BindingManagerBase = GridControl.BindingContext(GridControl.DataSource, GridControl.DataMember)
                    If cm IsNot Nothing AndAlso cm.Position <> li AndAlso li < cm.Count Then cm.Position = li
                End If
            Catch
            End Try
        End Sub

        Friend Sub SetFocusFromGrid(ByVal handle As Integer, ByVal col As GridColumn)
            If handle <> _focused Then
                Dim prev As Integer = _focused
                _focused = handle
                If Not OptionsMultiSelect() Then _selected.Clear()
                RaiseFocusedRowChanged(prev, handle)
            End If
            If col IsNot Nothing AndAlso col IsNot _focusedColumn Then
                Dim prevC As GridColumn = _focusedColumn
                _focusedColumn = col
                RaiseEvent FocusedColumnChanged(Me, New FocusedColumnChangedEventArgs(prevC, col))
            End If
        End Sub

        Public Property FocusedColumn As GridColumn
            Get
                If _focusedColumn Is Nothing OrElse Not _focusedColumn.Visible Then
                    Dim vis As List(Of GridColumn) = VisibleColumns
                    If vis.Count > 0 Then Return vis(0)
                End If
                Return _focusedColumn
            End Get
            Set(ByVal value As GridColumn)
                If value Is _focusedColumn Then Return
                CloseEditor()
                Dim prev As GridColumn = _focusedColumn
                _focusedColumn = value
                If GridControl IsNot Nothing Then GridControl.SyncFocus(Me)
                RaiseEvent FocusedColumnChanged(Me, New FocusedColumnChangedEventArgs(prev, value))
            End Set
        End Property

        Public Property FocusedValue As Object
            Get
                Return GetFocusedRowCellValue(FocusedColumn)
            End Get
            Set(ByVal value As Object)
                SetFocusedRowCellValue(FocusedColumn, value)
            End Set
        End Property

        Public Property TopRowIndex As Integer
            Get
                If GridControl Is Nothing Then Return 0
                Return GridControl.TopDisplayIndex
            End Get
            Set(ByVal value As Integer)
                If GridControl IsNot Nothing Then GridControl.TopDisplayIndex = value
            End Set
        End Property

        Friend Overridable Function OptionsMultiSelect() As Boolean
            Return False
        End Function

        Public Sub MoveFirst()
            If Rows.Count > 0 Then FocusedRowHandle = 0
        End Sub

        Public Sub MoveLast()
            If Rows.Count > 0 Then FocusedRowHandle = Rows.Count - 1
        End Sub

        Public Sub MoveNext()
            If _focused >= 0 AndAlso _focused < Rows.Count - 1 Then FocusedRowHandle = _focused + 1
        End Sub

        Public Sub MovePrev()
            If _focused > 0 Then FocusedRowHandle = _focused - 1
        End Sub

        Public Sub SelectRow(ByVal rowHandle As Integer)
            Dim it As Object = GetRowObject(rowHandle)
            If it Is Nothing Then Return
            If Not OptionsMultiSelect() Then
                _selected.Clear()
            End If
            If Not _selected.Contains(it) Then _selected.Add(it)
            If GridControl IsNot Nothing Then GridControl.SyncSelection(Me)
        End Sub

        Public Sub UnselectRow(ByVal rowHandle As Integer)
            Dim it As Object = GetRowObject(rowHandle)
            For i As Integer = _selected.Count - 1 To 0 Step -1
                If SameItem(_selected(i), it) Then _selected.RemoveAt(i)
            Next
            If GridControl IsNot Nothing Then GridControl.SyncSelection(Me)
        End Sub

        Public Sub ClearSelection()
            _selected.Clear()
            If GridControl IsNot Nothing Then GridControl.SyncSelection(Me)
        End Sub

        Public Sub SelectAll()
            _selected.Clear()
            For h As Integer = 0 To Rows.Count - 1
                _selected.Add(GetRowObject(h))
            Next
            If GridControl IsNot Nothing Then GridControl.SyncSelection(Me)
        End Sub

        Friend Sub SetSelectionFromGrid(ByVal rowHandles As List(Of Integer))
            _selected.Clear()
            For Each h As Integer In rowHandles
                Dim it As Object = GetRowObject(h)
                If it IsNot Nothing Then _selected.Add(it)
            Next
        End Sub

        Public Function IsRowSelected(ByVal rowHandle As Integer) As Boolean
            Return Array.IndexOf(GetSelectedRows(), rowHandle) >= 0
        End Function

        ''' <summary>Handles of the selected data rows (the focused row when nothing else is selected).</summary>
        Public Function GetSelectedRows() As Integer()
            Dim l As New List(Of Integer)
            For Each it As Object In _selected
                Dim h As Integer = FindHandle(it)
                If h <> DevExpress.XtraGrid.GridControl.InvalidRowHandle AndAlso Not l.Contains(h) Then l.Add(h)
            Next
            If l.Count = 0 AndAlso (_focused >= 0 AndAlso _focused < Rows.Count) Then l.Add(_focused)
            l.Sort()
            Return l.ToArray()
        End Function

        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property
#End Region

#Region "Cell values"
        Public Function GetRowCellValue(ByVal rowHandle As Integer, ByVal column As GridColumn) As Object
            If column Is Nothing Then Return Nothing
            If rowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
                Dim f As String = Nothing
                Filters.TryGetValue(column, f)
                Return f
            End If
            Dim g As GroupInfo = GetGroup(rowHandle)
            If g IsNot Nothing Then
                If g.Column Is column Then Return g.Value
                Return GetRowCellValue(g.FirstRow, column)
            End If
            Dim it As Object = GetRowObject(rowHandle)
            If it Is Nothing Then Return Nothing
            Dim li As Integer = If(rowHandle >= 0, Rows(rowHandle), ListIndexOf(it))
            Return GetItemValue(it, li, column)
        End Function

        Public Function GetRowCellValue(ByVal rowHandle As Integer, ByVal fieldName As String) As Object
            Dim col As GridColumn = _columns(fieldName)
            If col IsNot Nothing Then Return GetRowCellValue(rowHandle, col)
            Dim g As GroupInfo = GetGroup(rowHandle)
            If g IsNot Nothing Then rowHandle = g.FirstRow
            Dim it As Object = GetRowObject(rowHandle)
            If it Is Nothing Then Return Nothing
            Return GetItemValue(it, -1, fieldName)
        End Function

        Public Function GetFocusedRowCellValue(ByVal column As GridColumn) As Object
            Return GetRowCellValue(_focused, column)
        End Function

        Public Function GetFocusedRowCellValue(ByVal fieldName As String) As Object
            Return GetRowCellValue(_focused, fieldName)
        End Function

        Public Function GetRowCellDisplayText(ByVal rowHandle As Integer, ByVal column As GridColumn) As String
            Return FormatCellText(rowHandle, column, GetRowCellValue(rowHandle, column), True)
        End Function

        Public Function GetRowCellDisplayText(ByVal rowHandle As Integer, ByVal fieldName As String) As String
            Dim col As GridColumn = _columns(fieldName)
            If col Is Nothing Then Return Convert.ToString(GetRowCellValue(rowHandle, fieldName))
            Return GetRowCellDisplayText(rowHandle, col)
        End Function

        Public Function GetFocusedRowCellDisplayText(ByVal column As GridColumn) As String
            Return GetRowCellDisplayText(_focused, column)
        End Function

        Public Function GetFocusedRowCellDisplayText(ByVal fieldName As String) As String
            Return GetRowCellDisplayText(_focused, fieldName)
        End Function

        Public Function GetFocusedDisplayText() As String
            Return GetRowCellDisplayText(_focused, FocusedColumn)
        End Function

        Private Shared ReadOnly TextLikeEditors As String() = {"TextEdit", "MemoEdit", "ButtonEdit", "SpinEdit", "CalcEdit", "SwTextEdit"}

        ''' <summary>Display text of a value in a column: lookup-like editors first, then the column's DisplayFormat, then the editor, then a plain conversion; CustomColumnDisplayText has the last word.</summary>
        Friend Function FormatCellText(ByVal rowHandle As Integer, ByVal column As GridColumn, ByVal value As Object, ByVal fireEvent As Boolean) As String
            Dim text As String = Nothing
            Dim ri As DevExpress.XtraEditors.Repository.RepositoryItem = column.ColumnEdit
            Dim textLike As Boolean = True
            If ri IsNot Nothing Then
                Dim tn As String = ""
                Try
                    tn = Convert.ToString(ri.EditorTypeName)
                Catch
                End Try
                textLike = Array.IndexOf(TextLikeEditors, tn) >= 0
            End If
            If ri IsNot Nothing AndAlso Not textLike Then
                text = SafeRepositoryText(ri, value)
            End If
            If text Is Nothing AndAlso HasFormat(column.DisplayFormat) AndAlso value IsNot Nothing AndAlso Not IsDBNull(value) Then
                Try
                    text = column.DisplayFormat.GetDisplayText(value)
                Catch
                    text = Nothing
                End Try
            End If
            If text Is Nothing AndAlso ri IsNot Nothing Then text = SafeRepositoryText(ri, value)
            If text Is Nothing Then text = DefaultText(value)
            If fireEvent Then
                Dim e As New CustomColumnDisplayTextEventArgs(rowHandle, column, value, text)
                e.ListSourceRowIndex = GetDataSourceRowIndex(rowHandle)
                RaiseEvent CustomColumnDisplayText(Me, e)
                text = Convert.ToString(e.DisplayText)
            End If
            Return text
        End Function

        Private Shared Function SafeRepositoryText(ByVal ri As DevExpress.XtraEditors.Repository.RepositoryItem, ByVal value As Object) As String
            Try
                Return ri.GetDisplayText(value)
            Catch
                Return Nothing
            End Try
        End Function

        Private Shared Function HasFormat(ByVal fi As DevExpress.Utils.FormatInfo) As Boolean
            If fi Is Nothing Then Return False
            Dim ft As String = ""
            Try
                ft = fi.FormatType.ToString()
            Catch
            End Try
            Return ft <> "None" AndAlso ft <> "" AndAlso ft <> "0" AndAlso Not String.IsNullOrEmpty(Convert.ToString(fi.FormatString))
        End Function

        Friend Shared Function DefaultText(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If TypeOf value Is DateTime Then
                Dim d As DateTime = CDate(value)
                If d.TimeOfDay = TimeSpan.Zero Then Return d.ToShortDateString()
                Return d.ToString()
            End If
            If TypeOf value Is Byte() OrElse TypeOf value Is Image Then Return ""
            Return Convert.ToString(value)
        End Function

        Private Shared Function ConvertForProperty(ByVal value As Object, ByVal t As Type) As Object
            If value Is Nothing OrElse IsDBNull(value) Then Return DBNull.Value
            Dim u As Type = If(Nullable.GetUnderlyingType(t), t)
            If u Is GetType(Object) OrElse u.IsInstanceOfType(value) Then Return value
            If TypeOf value Is String AndAlso CStr(value) = "" AndAlso u IsNot GetType(String) Then Return DBNull.Value
            Try
                If u Is GetType(Boolean) AndAlso TypeOf value Is String Then Return Boolean.Parse(CStr(value))
                If u.IsEnum Then Return [Enum].ToObject(u, value)
                Return Convert.ChangeType(value, u, Globalization.CultureInfo.CurrentCulture)
            Catch
                Return value
            End Try
        End Function

        ''' <summary>Writes a cell. Writes to the focused or new row stay pending until the row is committed (ValidateRow, RowUpdated);
        ''' writes to other rows are committed at once. CellValueChanged is raised synchronously.</summary>
        Public Sub SetRowCellValue(ByVal rowHandle As Integer, ByVal column As GridColumn, ByVal value As Object)
            If column Is Nothing Then Return
            If rowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
                Filters(column) = Convert.ToString(value)
                RefreshData()
                Return
            End If
            If rowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle AndAlso _newRow Is Nothing Then
                If Not BeginNewRow() Then Return
            End If
            Dim it As Object = GetRowObject(rowHandle)
            If it Is Nothing Then Return
            If IsUnbound(column) Then
                Dim ue As New CustomColumnDataEventArgs(column, ListIndexOf(it), value, False)
                ue.Row = it
                RaiseEvent CustomUnboundColumnData(Me, ue)
            Else
                Dim p As PropertyDescriptor = FindProperty(column.FieldName)
                Dim pending As Boolean = (rowHandle = _focused OrElse rowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle)
                Dim eo As IEditableObject = TryCast(it, IEditableObject)
                Dim v As Object = ConvertForProperty(value, p.PropertyType)
                If Not TypeOf it Is DataRowView AndAlso IsDBNull(v) AndAlso Not p.PropertyType.IsValueType Then v = Nothing
                _addingNew = True
                Try
                    If eo IsNot Nothing Then eo.BeginEdit()
                    Try
                        p.SetValue(it, v)
                    Catch ex As Exception
                        If IsDBNull(v) OrElse v Is Nothing Then Throw
                        p.SetValue(it, ConvertForProperty(Convert.ToString(value), p.PropertyType))
                    End Try
                    If pending Then
                        _rowDirty = True
                    ElseIf eo IsNot Nothing Then
                        eo.EndEdit()
                    End If
                Finally
                    _addingNew = False
                End Try
            End If
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, column, value))
            If Not _rowDirty OrElse rowHandle <> _focused Then
                RefreshData()
            Else
                ComputeSummaries()
                If GridControl IsNot Nothing Then GridControl.InvalidateGrid()
            End If
        End Sub

        Public Sub SetRowCellValue(ByVal rowHandle As Integer, ByVal fieldName As String, ByVal value As Object)
            Dim col As GridColumn = _columns(fieldName)
            If col Is Nothing Then
                col = New GridColumn()
                col.FieldName = fieldName
                col.View = Me
            End If
            SetRowCellValue(rowHandle, col, value)
        End Sub

        Public Sub SetFocusedRowCellValue(ByVal column As GridColumn, ByVal value As Object)
            SetRowCellValue(_focused, column, value)
        End Sub

        Public Sub SetFocusedRowCellValue(ByVal fieldName As String, ByVal value As Object)
            SetRowCellValue(_focused, fieldName, value)
        End Sub

        Public Sub SetFocusedValue(ByVal value As Object)
            SetFocusedRowCellValue(FocusedColumn, value)
        End Sub
#End Region

#Region "New rows, commit, delete"
        ''' <summary>Starts a pending new row in the list (the new-item row) and focuses it.</summary>
        Friend Function BeginNewRow() As Boolean
            If _newRow IsNot Nothing Then Return True
            If _bindingList Is Nothing OrElse Not _bindingList.AllowNew Then Return False
            If _focused <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If Not LeaveRow() Then Return False
            End If
            Dim xCount As Integer = _list.Count
            _addingNew = True
            Try
                _newRow = _bindingList.AddNew()
            Catch ex As ArgumentException When _list.Count > xCount
                ' An AddingNew handler that adds the row to the view itself and hands it back: .NET's
                ' BindingSource keeps that row, Mono's adds it once more and throws. The handler's row is the new row.
                _newRow = _list(_list.Count - 1)
            Finally
                _addingNew = False
            End Try
            _rowDirty = True
            Dim prev As Integer = _focused
            _focused = DevExpress.XtraGrid.GridControl.NewItemRowHandle
            RaiseEvent InitNewRow(Me, EventArgs.Empty)
            Rebuild(False)
            If prev <> _focused Then RaiseFocusedRowChanged(prev, _focused)
            Return True
        End Function

        Public Sub AddNewRow()
            If _newRow IsNot Nothing Then
                If Not LeaveRow() Then Return
            End If
            If _focused <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                If Not LeaveRow() Then Return
            End If
            BeginNewRow()
            If GridControl IsNot Nothing Then GridControl.SyncFocus(Me)
        End Sub

        Public Sub AddNew()
            AddNewRow()
        End Sub

        ''' <summary>Validates and commits the row: ValidateRow, InvalidRowException when invalid, else the edit is ended and RowUpdated raised.</summary>
        Friend Function CommitRow(ByVal rowHandle As Integer) As Boolean
            Dim it As Object = GetRowObject(rowHandle)
            If it Is Nothing Then
                _rowDirty = False
                Return True
            End If
            ColumnErrors.Clear()
            Dim ve As New ValidateRowEventArgs(rowHandle, it)
            RaiseEvent ValidateRow(Me, ve)
            If Not ve.Valid Then
                Dim txt As String = ve.ErrorText
                If String.IsNullOrEmpty(txt) Then
                    For Each s As String In ColumnErrors.Values
                        txt = s
                        Exit For
                    Next
                End If
                If String.IsNullOrEmpty(txt) Then txt = "Invalid row"
                Dim ie As New InvalidRowExceptionEventArgs(rowHandle, it, txt)
                RaiseEvent InvalidRowException(Me, ie)
                If GridControl IsNot Nothing Then GridControl.InvalidateGrid()
                Select Case ie.ExceptionMode.ToString()
                    Case "NoAction"
                        Return False
                    Case "Ignore"
                        CancelUpdateCurrentRow()
                        Return True
                    Case "ThrowException"
                        Throw New Exception(ie.ErrorText)
                    Case Else
                        Dim r As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(ie.ErrorText & vbCrLf & vbCrLf & "Do you want to correct the value?", ie.WindowCaption, MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                        If r = DialogResult.No Then
                            CancelUpdateCurrentRow()
                            Return True
                        End If
                        Return False
                End Select
            End If
            Dim wasNew As Boolean = SameItem(it, _newRow)
            _addingNew = True
            Try
                Dim eo As IEditableObject = TryCast(it, IEditableObject)
                If eo IsNot Nothing Then eo.EndEdit()
                If wasNew Then
                    Dim can As ICancelAddNew = TryCast(_list, ICancelAddNew)
                    Dim li As Integer = ListIndexOf(it)
                    If can IsNot Nothing AndAlso li >= 0 Then can.EndNew(li)
                End If
            Finally
                _addingNew = False
            End Try
            _newRow = Nothing
            _rowDirty = False
            Dim wasFocused As Boolean = (_focused = rowHandle)
            Rebuild(False)
            Dim h As Integer = FindHandle(it)
            If wasFocused AndAlso wasNew AndAlso h <> DevExpress.XtraGrid.GridControl.InvalidRowHandle Then
                Dim prev As Integer = _focused
                _focused = h
                If GridControl IsNot Nothing Then GridControl.SyncFocus(Me)
                RaiseFocusedRowChanged(prev, h)
            End If
            RaiseEvent RowUpdated(Me, New RowObjectEventArgs(h, it))
            Return True
        End Function

        ''' <summary>Posts the editor and commits the focused row if it was changed.</summary>
        Public Function UpdateCurrentRow() As Boolean
            If Not CloseEditor() Then Return False
            If _rowDirty OrElse _newRow IsNot Nothing Then Return CommitRow(_focused)
            Return True
        End Function

        Public Sub CancelUpdateCurrentRow()
            HideEditor()
            _addingNew = True
            Try
                If _newRow IsNot Nothing Then
                    Dim can As ICancelAddNew = TryCast(_list, ICancelAddNew)
                    Dim li As Integer = ListIndexOf(_newRow)
                    If can IsNot Nothing AndAlso li >= 0 Then can.CancelNew(li)
                    ' a row Mono's BindingSource did not add itself (see BeginNewRow) is still there: cancel it on the row
                    If can Is Nothing OrElse li < 0 OrElse ListIndexOf(_newRow) >= 0 Then
                        Dim eo As IEditableObject = TryCast(_newRow, IEditableObject)
                        If eo IsNot Nothing Then eo.CancelEdit()
                    End If
                    _newRow = Nothing
                ElseIf _rowDirty Then
                    Dim eo As IEditableObject = TryCast(GetRowObject(_focused), IEditableObject)
                    If eo IsNot Nothing Then eo.CancelEdit()
                End If
            Finally
                _addingNew = False
            End Try
            _rowDirty = False
            ColumnErrors.Clear()
            RefreshData()
        End Sub

        Public Sub DeleteRow(ByVal rowHandle As Integer)
            If rowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                CancelUpdateCurrentRow()
                Return
            End If
            Dim it As Object = GetRowObject(rowHandle)
            If it Is Nothing Then Return
            If rowHandle = _focused Then
                HideEditor()
                If _rowDirty Then
                    Dim eo As IEditableObject = TryCast(it, IEditableObject)
                    If eo IsNot Nothing Then eo.CancelEdit()
                    _rowDirty = False
                End If
            End If
            Dim keep As Integer = If(rowHandle = _focused, rowHandle, -1)
            DeleteItem(it)
            If keep >= 0 Then _forceFocusIndex = keep
            RefreshData()
        End Sub

        Private Sub DeleteItem(ByVal it As Object)
            Dim drv As DataRowView = TryCast(it, DataRowView)
            _addingNew = True
            Try
                If drv IsNot Nothing Then
                    drv.Delete()
                Else
                    Dim li As Integer = ListIndexOf(it)
                    If li >= 0 Then _list.RemoveAt(li)
                End If
            Finally
                _addingNew = False
            End Try
        End Sub

        Public Sub DeleteSelectedRows()
            Dim items As New List(Of Object)
            For Each h As Integer In GetSelectedRows()
                Dim it As Object = GetRowObject(h)
                If it IsNot Nothing Then items.Add(it)
            Next
            HideEditor()
            If _rowDirty Then CancelUpdateCurrentRow()
            For Each it As Object In items
                DeleteItem(it)
            Next
            _selected.Clear()
            RefreshData()
        End Sub

        Public ReadOnly Property IsEditing As Boolean
            Get
                Return ActiveEditor IsNot Nothing
            End Get
        End Property

        ''' <summary>True while the focused row has changes that are not committed.</summary>
        Public ReadOnly Property IsRowModified As Boolean
            Get
                Return _rowDirty
            End Get
        End Property

        Public Sub SetColumnError(ByVal column As GridColumn, ByVal errorText As String)
            If column Is Nothing Then Return
            If String.IsNullOrEmpty(errorText) Then
                ColumnErrors.Remove(column)
            Else
                ColumnErrors(column) = errorText
            End If
            If GridControl IsNot Nothing Then GridControl.InvalidateGrid()
        End Sub

        Public Sub SetColumnError(ByVal column As GridColumn, ByVal errorText As String, ByVal errorType As DevExpress.XtraEditors.DXErrorProvider.ErrorType)
            ' The error type is dropped and only the text is stored, whereas DevExpress uses the
            ' error type to pick the icon shown in the cell.
            SetColumnError(column, errorText)
        End Sub

        Public Function GetColumnError(ByVal column As GridColumn) As String
            Dim s As String = ""
            If column IsNot Nothing Then ColumnErrors.TryGetValue(column, s)
            Return s
        End Function

        Public Sub ClearColumnErrors()
            ColumnErrors.Clear()
            If GridControl IsNot Nothing Then GridControl.InvalidateGrid()
        End Sub

        Public ReadOnly Property HasColumnErrors As Boolean
            Get
                Return ColumnErrors.Count > 0
            End Get
        End Property
#End Region

#Region "In-place editor"
        Private _activeEditor As DevExpress.XtraEditors.BaseEdit
        Private _editorColumn As GridColumn
        Private _editorRow As Integer
        Private _closingEditor As Boolean
        Private _editorOriginal As Object

        ''' <summary>The in-place editor control created by the column's repository item (Nothing when not editing).</summary>
        Public ReadOnly Property ActiveEditor As DevExpress.XtraEditors.BaseEdit
            Get
                If _activeEditor IsNot Nothing AndAlso _activeEditor.IsDisposed Then _activeEditor = Nothing
                Return _activeEditor
            End Get
        End Property

        Public Property EditingValue As Object
            Get
                If ActiveEditor Is Nothing Then Return Nothing
                Return ActiveEditor.EditValue
            End Get
            Set(ByVal value As Object)
                If ActiveEditor IsNot Nothing Then ActiveEditor.EditValue = value
            End Set
        End Property

        Friend Function CanEditCell(ByVal rowHandle As Integer, ByVal col As GridColumn) As Boolean
            If col Is Nothing Then Return False
            If rowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then Return True
            If Not IsEditable() Then Return False
            If Not col.OptionsColumn.AllowEdit OrElse col.OptionsColumn.ReadOnly Then Return False
            If GetGroup(rowHandle) IsNot Nothing Then Return False
            If rowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle Then Return _newRow IsNot Nothing OrElse CanAddRows()
            Return rowHandle >= 0 AndAlso rowHandle < Rows.Count
        End Function

        Private Function CreateEditorFor(ByVal col As GridColumn, ByVal rowHandle As Integer) As DevExpress.XtraEditors.BaseEdit
            Dim ri As DevExpress.XtraEditors.Repository.RepositoryItem = col.ColumnEdit
            If ri Is Nothing OrElse rowHandle = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
                Dim t As Type = Nothing
                Dim p As PropertyDescriptor = FindProperty(col.FieldName)
                If p IsNot Nothing Then t = If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType)
                If rowHandle <> DevExpress.XtraGrid.GridControl.AutoFilterRowHandle AndAlso t Is GetType(Boolean) Then
                    ri = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
                ElseIf rowHandle <> DevExpress.XtraGrid.GridControl.AutoFilterRowHandle AndAlso t Is GetType(DateTime) Then
                    ri = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
                Else
                    ri = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
                End If
            End If
            Return ri.CreateEditor()
        End Function

        ''' <summary>Opens the focused cell's in-place editor (ShowingEditor may cancel; ShownEditor follows).</summary>
        Public Sub ShowEditor()
            If ActiveEditor IsNot Nothing Then Return
            Dim col As GridColumn = FocusedColumn
            If Not CanEditCell(_focused, col) Then Return
            Dim ce As New CancelEventArgs()
            If _focused <> DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then RaiseEvent ShowingEditor(Me, ce)
            If ce.Cancel Then Return
            Dim ed As DevExpress.XtraEditors.BaseEdit
            Try
                ed = CreateEditorFor(col, _focused)
            Catch
                ed = Nothing
            End Try
            If ed Is Nothing Then Return
            _editorColumn = col
            _editorRow = _focused
            _editorOriginal = GetRowCellValue(_focused, col)
            Try
                ed.EditValue = If(_editorOriginal, DBNull.Value)
            Catch
            End Try
            _activeEditor = ed
            If GridControl IsNot Nothing Then GridControl.PlaceEditor(Me, ed, _focused, col)
            AddHandler ed.KeyDown, AddressOf Editor_KeyDown
            AddHandler ed.Leave, AddressOf Editor_Leave
            If _focused <> DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then RaiseEvent ShownEditor(Me, EventArgs.Empty)
        End Sub

        Private Sub Editor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            Select Case e.KeyCode
                Case Keys.Enter
                    e.Handled = True
                    CloseEditor()
                    If GridControl IsNot Nothing Then GridControl.FocusGrid()
                Case Keys.Escape
                    e.Handled = True
                    HideEditor()
                    If GridControl IsNot Nothing Then GridControl.FocusGrid()
                Case Keys.Tab
                    e.Handled = True
                    If CloseEditor() AndAlso GridControl IsNot Nothing Then
                        GridControl.FocusGrid()
                        GridControl.MoveColumn(Me, If(e.Shift, -1, 1))
                    End If
            End Select
        End Sub

        Private Sub Editor_Leave(ByVal sender As Object, ByVal e As EventArgs)
            If Not _closingEditor Then CloseEditor()
        End Sub

        ''' <summary>Writes the editor's value to the cell (ValidatingEditor first). Returns False when the value was refused.</summary>
        Public Function PostEditor() As Boolean
            Dim ed As DevExpress.XtraEditors.BaseEdit = ActiveEditor
            If ed Is Nothing Then Return True
            Dim v As Object = ed.EditValue
            Dim args As Object = MakeValidateArgs(v)
            If args IsNot Nothing Then
                RaiseEvent ValidatingEditor(Me, args)
                Try
                    If Not CBool(CallByName(args, "Valid", CallType.Get)) Then Return False
                Catch
                End Try
                Try
                    v = CallByName(args, "Value", CallType.Get)
                Catch
                End Try
            End If
            If _editorRow = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
                Filters(_editorColumn) = Convert.ToString(v)
                Return True
            End If
            If Not ValuesEqual(v, _editorOriginal) Then
                _editorOriginal = v
                SetRowCellValue(_editorRow, _editorColumn, v)
            End If
            Return True
        End Function

        Private Shared Function ValuesEqual(ByVal a As Object, ByVal b As Object) As Boolean
            Dim an As Boolean = a Is Nothing OrElse IsDBNull(a) OrElse (TypeOf a Is String AndAlso CStr(a) = "")
            Dim bn As Boolean = b Is Nothing OrElse IsDBNull(b) OrElse (TypeOf b Is String AndAlso CStr(b) = "")
            If an OrElse bn Then Return an = bn
            If Object.Equals(a, b) Then Return True
            Return Convert.ToString(a) = Convert.ToString(b) AndAlso a.GetType() Is b.GetType()
        End Function

        Private Shared Function MakeValidateArgs(ByVal value As Object) As Object
            Dim t As Type = GetType(DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs)
            Dim o As Object = Nothing
            Try
                Dim c As ConstructorInfo = t.GetConstructor(New Type() {GetType(Object)})
                If c IsNot Nothing Then
                    o = c.Invoke(New Object() {value})
                Else
                    o = Activator.CreateInstance(t, True)
                    CallByName(o, "Value", CallType.Let, value)
                End If
            Catch
                o = Nothing
            End Try
            Return o
        End Function

        ''' <summary>Removes the editor without posting its value.</summary>
        Public Sub HideEditor()
            Dim ed As DevExpress.XtraEditors.BaseEdit = _activeEditor
            If ed Is Nothing Then Return
            _closingEditor = True
            Try
                _activeEditor = Nothing
                RemoveHandler ed.KeyDown, AddressOf Editor_KeyDown
                RemoveHandler ed.Leave, AddressOf Editor_Leave
                Dim hadFocus As Boolean = ed.ContainsFocus
                If ed.Parent IsNot Nothing Then ed.Parent.Controls.Remove(ed)
                ed.Dispose()
                If hadFocus AndAlso GridControl IsNot Nothing Then GridControl.FocusGrid()
            Finally
                _closingEditor = False
            End Try
            If _editorRow = DevExpress.XtraGrid.GridControl.AutoFilterRowHandle Then
                RefreshData()
            ElseIf GridControl IsNot Nothing Then
                GridControl.InvalidateGrid()
            End If
            RaiseEvent HiddenEditor(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Posts the editor's value and removes it. Returns False when the value was refused.</summary>
        Public Function CloseEditor() As Boolean
            If ActiveEditor Is Nothing Then Return True
            If _closingEditor Then Return True
            _closingEditor = True
            Dim ok As Boolean
            Try
                ok = PostEditor()
            Finally
                _closingEditor = False
            End Try
            If ok Then HideEditor()
            Return ok
        End Function

        Public Function ValidateEditor() As Boolean
            Return PostEditor()
        End Function
#End Region

        Friend Sub RaiseKeyDown(ByVal e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
        End Sub

        Friend Sub RaiseKeyPress(ByVal e As KeyPressEventArgs)
            RaiseEvent KeyPress(Me, e)
        End Sub

        Friend Sub RaiseDoubleClick(ByVal e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub

        Friend Sub RaiseClick(ByVal e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        Friend Sub RaiseMouseDown(ByVal e As MouseEventArgs)
            RaiseEvent MouseDown(Me, e)
        End Sub

        Friend Sub RaiseRowCellStyle(ByVal e As RowCellStyleEventArgs)
            RaiseEvent RowCellStyle(Me, e)
        End Sub

        Friend Sub RaiseDragObjectOver(ByVal e As DragObjectOverEventArgs)
            RaiseEvent DragObjectOver(Me, e)
        End Sub

        Friend Sub RaiseCustomDrawFooterCell(ByVal e As FooterCellCustomDrawEventArgs)
            RaiseEvent CustomDrawFooterCell(Me, e)
        End Sub

        Friend Sub RaiseCustomDrawRowFooterCell(ByVal e As FooterCellCustomDrawEventArgs)
            RaiseEvent CustomDrawRowFooterCell(Me, e)
        End Sub

        Friend Sub RaiseCustomDrawRowFooter(ByVal e As RowObjectCustomDrawEventArgs)
            RaiseEvent CustomDrawRowFooter(Me, e)
        End Sub

        Friend Sub RaiseLayout()
            RaiseEvent Layout(Me, EventArgs.Empty)
        End Sub

        Public Sub BestFitColumns()
            If GridControl IsNot Nothing Then GridControl.BestFit(Me)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Class GridOptionsBehavior
        Friend Owner As GridView
        Private _editable As Boolean = True
        Public Property Editable As Boolean
            Get
                Return _editable
            End Get
            Set(ByVal value As Boolean)
                _editable = value
                If Owner IsNot Nothing Then
                    If Not value Then Owner.HideEditor()
                    Owner.RefreshData()
                End If
            End Set
        End Property
        Private _allowAdd As DevExpress.Utils.DefaultBoolean
        Public Property AllowAddRows As DevExpress.Utils.DefaultBoolean
            Get
                Return _allowAdd
            End Get
            Set(ByVal value As DevExpress.Utils.DefaultBoolean)
                _allowAdd = value
                If Owner IsNot Nothing Then Owner.RefreshData()
            End Set
        End Property
        Public Property AllowDeleteRows As DevExpress.Utils.DefaultBoolean
        Public Property AutoExpandAllGroups As Boolean
        Public Property EditorShowMode As DevExpress.Utils.EditorShowMode
        Public Property [ReadOnly] As Boolean
        Public Property AllowIncrementalSearch As Boolean
        Public Property AutoSelectAllInEditor As Boolean = True
        Public Property ImmediateUpdateRowPosition As Boolean = True
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowColumnMoving As Boolean = True
        Public Property AllowColumnResizing As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AllowGroup As Boolean = True
        Public Property AllowSort As Boolean = True
        Public Property AllowRowSizing As Boolean
    End Class

    Public Class GridOptionsDetail
        Public Property AllowZoomDetail As Boolean = True
        Public Property ShowDetailTabs As Boolean = True
        Public Property EnableMasterViewMode As Boolean = True
    End Class

    Public Class GridOptionsMenu
        Public Property EnableColumnMenu As Boolean = True
        Public Property EnableFooterMenu As Boolean = True
        Public Property EnableGroupPanelMenu As Boolean = True
    End Class

    Public Class GridOptionsNavigation
        Public Property AutoFocusNewRow As Boolean
        Public Property EnterMoveNextColumn As Boolean
        Public Property AutoMoveRowFocus As Boolean = True
    End Class

    Public Class GridOptionsSelection
        Friend Owner As GridView
        Public Property EnableAppearanceFocusedRow As Boolean = True
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property EnableAppearanceHideSelection As Boolean = True
        Private _multi As Boolean
        Public Property MultiSelect As Boolean
            Get
                Return _multi
            End Get
            Set(ByVal value As Boolean)
                _multi = value
                If Owner IsNot Nothing AndAlso Owner.GridControl IsNot Nothing Then Owner.GridControl.ViewLayoutChanged(Owner)
            End Set
        End Property
    End Class

    Public Class GridOptionsView
        Friend Owner As GridView
        Private _newItemRowPosition As NewItemRowPosition = NewItemRowPosition.None
        Private _showAutoFilterRow As Boolean
        Private _showFooter As Boolean
        Public Property ColumnAutoWidth As Boolean = True
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property EnableAppearanceOddRow As Boolean
        Public Property RowAutoHeight As Boolean
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowGroupedColumns As Boolean
        Public Property ShowViewCaption As Boolean
        Public Property ShowIndicator As Boolean = True
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowHorzLines As Boolean = True
        Public Property ShowVertLines As Boolean = True
        Public Property ShowDetailButtons As Boolean = True
        Public Property ShowGroupExpandCollapseButtons As Boolean = True

        Public Property NewItemRowPosition As NewItemRowPosition
            Get
                Return _newItemRowPosition
            End Get
            Set(ByVal value As NewItemRowPosition)
                _newItemRowPosition = value
                Changed()
            End Set
        End Property

        Public Property ShowAutoFilterRow As Boolean
            Get
                Return _showAutoFilterRow
            End Get
            Set(ByVal value As Boolean)
                _showAutoFilterRow = value
                If Not value AndAlso Owner IsNot Nothing Then Owner.Filters.Clear()
                Changed()
            End Set
        End Property

        Public Property ShowFooter As Boolean
            Get
                Return _showFooter
            End Get
            Set(ByVal value As Boolean)
                _showFooter = value
                If Owner IsNot Nothing AndAlso Owner.GridControl IsNot Nothing Then Owner.GridControl.ViewLayoutChanged(Owner)
            End Set
        End Property

        Private Sub Changed()
            If Owner IsNot Nothing Then Owner.RefreshData()
        End Sub
    End Class

    Public Class GridViewAppearances
        Public ReadOnly Property FooterPanel As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property TopNewRow As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property EvenRow As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property OddRow As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Row As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property FocusedRow As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property FocusedCell As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property SelectedRow As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property HeaderPanel As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property GroupRow As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property GroupFooter As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property GroupPanel As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property ViewCaption As New DevExpress.Utils.AppearanceObject()
        Public ReadOnly Property Empty As New DevExpress.Utils.AppearanceObject()
    End Class

    Public Class GridView
        Inherits DevExpress.XtraGrid.Views.Base.ColumnView

        Private ReadOnly _optionsBehavior As New GridOptionsBehavior()
        Private ReadOnly _optionsView As New GridOptionsView()
        Private ReadOnly _optionsSelection As New GridOptionsSelection()

        Public Sub New()
            _optionsBehavior.Owner = Me
            _optionsView.Owner = Me
            _optionsSelection.Owner = Me
        End Sub

        Public Sub New(ByVal grid As DevExpress.XtraGrid.GridControl)
            Me.New()
            Me.GridControl = grid
        End Sub

        Public ReadOnly Property OptionsBehavior As GridOptionsBehavior
            Get
                Return _optionsBehavior
            End Get
        End Property
        Public ReadOnly Property OptionsView As GridOptionsView
            Get
                Return _optionsView
            End Get
        End Property
        Public ReadOnly Property OptionsSelection As GridOptionsSelection
            Get
                Return _optionsSelection
            End Get
        End Property
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization()
        Public ReadOnly Property OptionsDetail As New GridOptionsDetail()
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu()
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation()
        Public ReadOnly Property Appearance As New GridViewAppearances()
        Public Property GroupFormat As String = "{0}: [#image]{1} {2}"
        Public Property GroupFooterShowMode As GroupFooterShowMode = GroupFooterShowMode.VisibleIfExpanded
        Public Property GroupPanelText As String = ""
        Public Property NewItemRowText As String = ""
        Public Property RowHeight As Integer = -1

        Protected Overrides Sub OnGridControlChanged()
            If GridControl IsNot Nothing AndAlso GridControl.MainView Is Nothing Then GridControl.MainView = Me
        End Sub

        Friend Overrides Function GetOptionsView() As Object
            Return _optionsView
        End Function

        Friend Overrides Function IsEditable() As Boolean
            Return _optionsBehavior.Editable AndAlso Not _optionsBehavior.ReadOnly
        End Function

        Friend Overrides Function CanAddRows() As Boolean
            Return IsEditable() AndAlso _optionsBehavior.AllowAddRows.ToString() <> "False"
        End Function

        Friend Overrides Function CanDeleteRows() As Boolean
            Return IsEditable() AndAlso _optionsBehavior.AllowDeleteRows.ToString() <> "False"
        End Function

        Friend Overrides Function OptionsMultiSelect() As Boolean
            Return _optionsSelection.MultiSelect
        End Function

        Protected Overrides Function AutoExpand() As Boolean
            Return _optionsBehavior.AutoExpandAllGroups
        End Function

        Protected Overrides Function ShowGroupFooter(ByVal expanded As Boolean) As Boolean
            If GroupSummary.Count = 0 Then Return False
            Select Case GroupFooterShowMode
                Case GroupFooterShowMode.VisibleAlways : Return True
                Case GroupFooterShowMode.VisibleIfExpanded : Return expanded
                Case Else : Return False
            End Select
        End Function

        ''' <summary>Hit test at a point in the grid control's client coordinates.</summary>
        Public Function CalcHitInfo(ByVal pt As Point) As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
            If GridControl Is Nothing Then Return New DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo With {.View = Me, .HitPoint = pt}
            Return GridControl.HitTest(Me, pt)
        End Function

        Public Function CalcHitInfo(ByVal x As Integer, ByVal y As Integer) As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
            Return CalcHitInfo(New Point(x, y))
        End Function
    End Class

End Namespace
