' Stand-in for the DevExpress GridControl (DevExpress.XtraGrid): a DataGridView showing the main view's rows, a footer line and the embedded navigator.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid

    Public Class ViewRepositoryCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseView)
        Public Sub AddRange(ByVal views As BaseView())
            For Each v As BaseView In views
                If Not Contains(v) Then Add(v)
            Next
        End Sub
    End Class

    ''' <summary>The grid's repository items; the string indexer returns Nothing for an unknown name.</summary>
    Public Class GridRepositoryItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of DevExpress.XtraEditors.Repository.RepositoryItem)
        Default Public Overloads ReadOnly Property Item(ByVal name As String) As DevExpress.XtraEditors.Repository.RepositoryItem
            Get
                For Each r As DevExpress.XtraEditors.Repository.RepositoryItem In Me
                    If r IsNot Nothing AndAlso String.Equals(r.Name, name, StringComparison.OrdinalIgnoreCase) Then Return r
                Next
                Return Nothing
            End Get
        End Property
        Public Sub AddRange(ByVal items As DevExpress.XtraEditors.Repository.RepositoryItem())
            For Each r As DevExpress.XtraEditors.Repository.RepositoryItem In items
                Add(r)
            Next
        End Sub
    End Class

    Public Class GridLevelNodeCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridLevelNode)
        Public Sub AddRange(ByVal nodes As GridLevelNode())
            For Each n As GridLevelNode In nodes
                Add(n)
            Next
        End Sub
    End Class

    Public Class GridLevelNode
        Public Property LevelTemplate As BaseView
        Public Property RelationName As String = ""
        Public ReadOnly Property Nodes As New GridLevelNodeCollection()
    End Class

    ''' <summary>The navigator strip under the grid: standard and custom buttons and the record text.</summary>
    Public Class GridControlNavigator
        Inherits Panel

        Private ReadOnly _owner As GridControl
        Private ReadOnly _buttons As New NavigatorButtons()
        Private ReadOnly _label As New Label()
        Private _textStringFormat As String = "Record {0} of {1}"

        Public Event ButtonClick As NavigatorButtonClickEventHandler

        Friend Sub New(ByVal owner As GridControl)
            _owner = owner
            Height = 24
            Dock = DockStyle.Bottom
            _label.AutoSize = True
            For Each b As NavigatorButtonBase In _buttons.StandardButtons()
                AddHandler b.Changed, AddressOf ButtonsChanged
            Next
            AddHandler _buttons.CustomButtons.Changed, AddressOf ButtonsChanged
            ' the stand-in shows no paging buttons by default
            _buttons.First.Visible = False
            _buttons.Last.Visible = False
            RebuildButtons()
        End Sub

        Public ReadOnly Property Buttons As NavigatorButtons
            Get
                Return _buttons
            End Get
        End Property

        Public Property TextStringFormat As String
            Get
                Return _textStringFormat
            End Get
            Set(ByVal value As String)
                _textStringFormat = value
                UpdateText()
            End Set
        End Property

        ''' <summary>
        ''' TextLocation and ShowToolTips are stored but never read in this stub. The record text
        ''' always sits after the buttons and the buttons get no hints, whereas DevExpress places
        ''' the text by TextLocation and shows button hints while ShowToolTips is on.
        ''' </summary>
        Public Property TextLocation As Object
        Public Property ShowToolTips As Boolean = True

        Private Sub ButtonsChanged(ByVal sender As Object, ByVal e As EventArgs)
            RebuildButtons()
        End Sub

        Private Shared Function ButtonText(ByVal b As NavigatorButtonBase) As String
            Select Case b.ButtonType
                Case NavigatorButtonType.First : Return "|<"
                Case NavigatorButtonType.PrevPage : Return "<<"
                Case NavigatorButtonType.Prev : Return "<"
                Case NavigatorButtonType.Next : Return ">"
                Case NavigatorButtonType.NextPage : Return ">>"
                Case NavigatorButtonType.Last : Return ">|"
                Case NavigatorButtonType.Append : Return "+"
                Case NavigatorButtonType.Remove : Return "-"
                Case NavigatorButtonType.Edit : Return "Edit"
                Case NavigatorButtonType.EndEdit : Return "OK"
                Case NavigatorButtonType.CancelEdit : Return "X"
                Case Else
                    If Not String.IsNullOrEmpty(b.Hint) Then Return b.Hint
                    Return Convert.ToString(b.Tag)
            End Select
        End Function

        Friend Sub RebuildButtons()
            SuspendLayout()
            For Each c As Control In New List(Of Control)(Controls.Cast(Of Control)())
                If c IsNot _label Then
                    Controls.Remove(c)
                    c.Dispose()
                End If
            Next
            Dim x As Integer = 1
            Dim all As New List(Of NavigatorButtonBase)(_buttons.StandardButtons())
            all.AddRange(_buttons.CustomButtons)
            For Each b As NavigatorButtonBase In all
                If Not b.Visible Then Continue For
                Dim btn As New NavigatorStripButton()
                btn.Text = ButtonText(b)
                btn.Tag = b
                btn.FlatStyle = FlatStyle.Flat
                btn.Height = Height - 2
                btn.Width = Math.Max(24, TextRenderer.MeasureText(btn.Text, Font).Width + 10)
                btn.Location = New Point(x, 1)
                btn.TabStop = False
                btn.Name = "nav" & b.ButtonType.ToString()
                AddHandler btn.Click, AddressOf Button_Click
                Controls.Add(btn)
                x += btn.Width + 1
            Next
            If Not Controls.Contains(_label) Then Controls.Add(_label)
            _label.Location = New Point(x + 6, 5)
            ResumeLayout()
            UpdateText()
        End Sub

        Private Sub Button_Click(ByVal sender As Object, ByVal e As EventArgs)
            PerformClick(DirectCast(DirectCast(sender, Control).Tag, NavigatorButtonBase))
        End Sub

        ''' <summary>Clicks a navigator button: ButtonClick is raised (navigator, then grid); unless Handled the grid performs the action.</summary>
        Public Sub PerformClick(ByVal button As NavigatorButtonBase)
            If button Is Nothing OrElse Not button.Enabled Then Return
            Dim v As ColumnView = TryCast(_owner.MainView, ColumnView)
            If v IsNot Nothing Then
                ' a click on the navigator posts the open editor; EndEdit validates and commits the row first
                ' (what the form's Validate() does to a focused grid), so ValidateRow/RowUpdated precede ButtonClick
                If button.ButtonType <> NavigatorButtonType.CancelEdit AndAlso button.ButtonType <> NavigatorButtonType.Remove Then v.CloseEditor()
                If button.ButtonType = NavigatorButtonType.EndEdit Then v.UpdateCurrentRow()
            End If
            Dim e As New NavigatorButtonClickEventArgs(button)
            RaiseEvent ButtonClick(Me, e)
            _owner.RaiseButtonClick(e)
            If Not e.Handled Then _owner.DoNavigatorAction(button)
        End Sub

        Friend Sub UpdateText()
            Dim v As ColumnView = TryCast(_owner.MainView, ColumnView)
            Dim n As Integer = If(v Is Nothing, 0, v.DataRowCount)
            Dim cur As Integer = 0
            If v IsNot Nothing AndAlso v.FocusedRowHandle >= 0 Then cur = v.FocusedRowHandle + 1
            Try
                _label.Text = String.Format(If(_textStringFormat, ""), cur, n)
            Catch
                _label.Text = cur & " / " & n
            End Try
        End Sub
    End Class

    ''' <summary>A navigator button that does not take the focus from the grid.</summary>
    Friend Class NavigatorStripButton
        Inherits Button
        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
        End Sub
    End Class

    ''' <summary>The DataGridView the grid paints through (virtual mode; editing goes through the repository items' editors).</summary>
    Friend Class GridSurface
        Inherits DataGridView

        Friend Owner As GridControl

        Public Sub New()
            DoubleBuffered = True
        End Sub

        ''' <summary>A rebind moves the current cell; the view's focus is put back instead of following it.</summary>
        Protected Overrides Sub OnBindingContextChanged(ByVal e As EventArgs)
            If Owner Is Nothing Then
                MyBase.OnBindingContextChanged(e)
                Return
            End If
            Owner.Syncing += 1
            Try
                MyBase.OnBindingContextChanged(e)
            Finally
                Owner.Syncing -= 1
            End Try
            If Owner.MainView IsNot Nothing Then Owner.SyncFocus(Owner.MainView)
        End Sub

        ''' <summary>
        ''' Mono's DataGridView can fail painting a row while RowCount is being replaced under a
        ''' nested message loop (a message box); that paint is skipped and done again.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Try
                MyBase.OnPaint(e)
            Catch ex As NullReferenceException
                BeginInvoke(New MethodInvoker(AddressOf Invalidate))
            End Try
        End Sub

        Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
            Dim k As Keys = keyData And Keys.KeyCode
            If (k = Keys.Enter OrElse k = Keys.F2) AndAlso (keyData And (Keys.Control Or Keys.Alt)) = 0 Then
                Dim v As ColumnView = TryCast(Owner.MainView, ColumnView)
                If v IsNot Nothing Then
                    Dim e As New KeyEventArgs(keyData)
                    v.RaiseKeyDown(e)
                    If Not e.Handled Then v.ShowEditor()
                End If
                Return True
            End If
            Return MyBase.ProcessDialogKey(keyData)
        End Function
    End Class

    Public Class GridControl
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public Const NewItemRowHandle As Integer = -2147483647
        ' The program compares its focused row with -999997 as the auto filter row ("Filter row!").
        Public Const AutoFilterRowHandle As Integer = -999997
        Public Const InvalidRowHandle As Integer = Integer.MinValue

        Friend ReadOnly Surface As New GridSurface()
        Private ReadOnly _footer As New Panel()
        Private ReadOnly _navigator As GridControlNavigator
        Private ReadOnly _views As New ViewRepositoryCollection()
        Private ReadOnly _repositoryItems As New GridRepositoryItemCollection()
        Private _mainView As BaseView
        Private _dataSource As Object
        Private _dataMember As String = ""
        Private _useNavigator As Boolean
        Friend Syncing As Integer
        Private _initCount As Integer
        Private _mouseDownWasCurrent As Boolean
        Private _footerRowHandled As New HashSet(Of Integer)
        Private ReadOnly _errorCells As New List(Of DataGridViewCell)

        Public Event ButtonClick As NavigatorButtonClickEventHandler

        Public Sub New()
            _navigator = New GridControlNavigator(Me)
            _navigator.Visible = False
            Surface.Owner = Me
            Surface.Dock = DockStyle.Fill
            Surface.VirtualMode = True
            Surface.ReadOnly = True
            Surface.AllowUserToAddRows = False
            Surface.AllowUserToDeleteRows = False
            Surface.AllowUserToOrderColumns = False
            Surface.AllowUserToResizeRows = False
            Surface.AutoGenerateColumns = False
            Surface.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Surface.MultiSelect = False
            Surface.RowHeadersWidth = 24
            Surface.EditMode = DataGridViewEditMode.EditProgrammatically
            Surface.BackgroundColor = SystemColors.Window
            Surface.ShowCellToolTips = True
            Surface.DefaultCellStyle.SelectionBackColor = Color.FromArgb(200, 220, 255)
            Surface.DefaultCellStyle.SelectionForeColor = Color.Black
            _footer.Dock = DockStyle.Bottom
            _footer.Height = 22
            _footer.Visible = False
            _footer.BackColor = SystemColors.Control
            Controls.Add(_footer)
            Controls.Add(_navigator)
            Controls.Add(Surface)
            Surface.BringToFront()
            Size = New Size(400, 200)

            AddHandler Surface.CellValueNeeded, AddressOf Surface_CellValueNeeded
            AddHandler Surface.CellFormatting, AddressOf Surface_CellFormatting
            AddHandler Surface.CellPainting, AddressOf Surface_CellPainting
            AddHandler Surface.RowPrePaint, AddressOf Surface_RowPrePaint
            AddHandler Surface.RowPostPaint, AddressOf Surface_RowPostPaint
            AddHandler Surface.CurrentCellChanged, AddressOf Surface_CurrentCellChanged
            AddHandler Surface.SelectionChanged, AddressOf Surface_SelectionChanged
            AddHandler Surface.CellMouseDown, AddressOf Surface_CellMouseDown
            AddHandler Surface.CellMouseClick, AddressOf Surface_CellMouseClick
            AddHandler Surface.ColumnHeaderMouseClick, AddressOf Surface_ColumnHeaderMouseClick
            AddHandler Surface.ColumnWidthChanged, AddressOf Surface_ColumnWidthChanged
            AddHandler Surface.KeyDown, AddressOf Surface_KeyDown
            AddHandler Surface.KeyPress, AddressOf Surface_KeyPress
            AddHandler Surface.DoubleClick, AddressOf Surface_DoubleClick
            AddHandler Surface.Click, AddressOf Surface_Click
            AddHandler Surface.MouseDown, AddressOf Surface_MouseDown
            AddHandler Surface.Scroll, AddressOf Surface_Scroll
            AddHandler _footer.Paint, AddressOf Footer_Paint
        End Sub

#Region "Public surface"
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(ByVal value As Object)
                _dataSource = value
                BindMainView()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(ByVal value As String)
                _dataMember = If(value, "")
                BindMainView()
            End Set
        End Property

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(ByVal value As BaseView)
                If _mainView Is value Then Return
                _mainView = value
                If value IsNot Nothing Then
                    If Not _views.Contains(value) Then _views.Add(value)
                    If value.GridControl IsNot Me Then value.GridControl = Me
                End If
                ViewLayoutChanged(value)
                BindMainView()
            End Set
        End Property

        Public ReadOnly Property DefaultView As BaseView
            Get
                Return _mainView
            End Get
        End Property

        ''' <summary>
        ''' FocusedView always returns the main view in this stub and its setter ignores the value,
        ''' whereas in DevExpress setting it moves focus to that view, such as a detail view.
        ''' </summary>
        Public Property FocusedView As BaseView
            Get
                Return _mainView
            End Get
            Set(ByVal value As BaseView)
            End Set
        End Property

        Public ReadOnly Property KeyboardFocusView As BaseView
            Get
                Return _mainView
            End Get
        End Property

        Public ReadOnly Property ViewCollection As ViewRepositoryCollection
            Get
                Return _views
            End Get
        End Property

        Public ReadOnly Property Views As ViewRepositoryCollection
            Get
                Return _views
            End Get
        End Property

        Public ReadOnly Property LevelTree As New GridLevelNode()

        Public ReadOnly Property RepositoryItems As GridRepositoryItemCollection
            Get
                Return _repositoryItems
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property EmbeddedNavigator As GridControlNavigator
            Get
                Return _navigator
            End Get
        End Property

        Public Property UseEmbeddedNavigator As Boolean
            Get
                Return _useNavigator
            End Get
            Set(ByVal value As Boolean)
                _useNavigator = value
                _navigator.Visible = value
            End Set
        End Property

        ''' <summary>
        ''' ToolTipController and MenuManager are only stored as Object in this stub, whereas
        ''' DevExpress uses them to show tooltips and the editors' context menus.
        ''' </summary>
        Public Property ToolTipController As Object
        Public Property MenuManager As Object
        Public Property ShowOnlyPredefinedDetails As Boolean
        Public ReadOnly Property LookAndFeel As New GridLookAndFeel()

        Public Sub ForceInitialize()
            Dim v As ColumnView = TryCast(_mainView, ColumnView)
            If v IsNot Nothing Then v.ForceInitialize()
        End Sub

        Public Sub RefreshDataSource()
            BindMainView()
        End Sub

        Public Sub BeginUpdate()
            Dim v As ColumnView = TryCast(_mainView, ColumnView)
            If v IsNot Nothing Then v.BeginUpdate()
        End Sub

        Public Sub EndUpdate()
            Dim v As ColumnView = TryCast(_mainView, ColumnView)
            If v IsNot Nothing Then v.EndUpdate()
        End Sub

        ''' <summary>The view under a point (the main view when the point is inside the grid).</summary>
        Public Function GetViewAt(ByVal pt As Point) As BaseView
            If ClientRectangle.Contains(pt) Then Return _mainView
            Return Nothing
        End Function

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
            _initCount += 1
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            If _initCount > 0 Then _initCount -= 1
            If _initCount = 0 Then
                BindMainView()
            End If
        End Sub

        Friend Sub RaiseButtonClick(ByVal e As NavigatorButtonClickEventArgs)
            RaiseEvent ButtonClick(_navigator, e)
        End Sub

        Friend Sub DoNavigatorAction(ByVal b As NavigatorButtonBase)
            Dim v As ColumnView = TryCast(_mainView, ColumnView)
            If v Is Nothing Then Return
            Select Case b.ButtonType
                Case NavigatorButtonType.Append : v.AddNewRow() : FocusGrid()
                Case NavigatorButtonType.Remove
                    If v.CanDeleteRows() Then
                        If v.FocusedRowHandle >= 0 OrElse v.FocusedRowHandle = NewItemRowHandle Then v.DeleteRow(v.FocusedRowHandle)
                    End If
                Case NavigatorButtonType.EndEdit : v.UpdateCurrentRow()
                Case NavigatorButtonType.CancelEdit : v.CancelUpdateCurrentRow()
                Case NavigatorButtonType.Edit : FocusGrid() : v.ShowEditor()
                Case NavigatorButtonType.First : v.MoveFirst()
                Case NavigatorButtonType.Last : v.MoveLast()
                Case NavigatorButtonType.Prev : v.MovePrev()
                Case NavigatorButtonType.Next : v.MoveNext()
                Case NavigatorButtonType.PrevPage
                    ' PrevPage and NextPage move a fixed ten rows in this stub, clamped to the
                    ' first and last data row, whereas DevExpress moves by the number of rows
                    ' visible on screen.
                    If v.FocusedRowHandle >= 0 Then v.FocusedRowHandle = Math.Max(0, v.FocusedRowHandle - 10)
                Case NavigatorButtonType.NextPage
                    If v.FocusedRowHandle >= 0 Then v.FocusedRowHandle = Math.Min(v.DataRowCount - 1, v.FocusedRowHandle + 10)
            End Select
        End Sub
#End Region

#Region "View to surface"
        Private Sub BindMainView()
            If _initCount > 0 Then Return
            Dim v As ColumnView = TryCast(_mainView, ColumnView)
            If v Is Nothing Then Return
            v.SetDataSource(_dataSource, _dataMember)
        End Sub

        Private ReadOnly Property View As ColumnView
            Get
                Return TryCast(_mainView, ColumnView)
            End Get
        End Property

        Private ReadOnly Property GView As GridView
            Get
                Return TryCast(_mainView, GridView)
            End Get
        End Property

        Friend Sub InvalidateGrid()
            ShowColumnErrors()
            Surface.Invalidate()
            _footer.Invalidate()
        End Sub

        Friend Sub FocusGrid()
            If Surface.CanFocus Then Surface.Focus()
        End Sub

        ''' <summary>Rebuilds the surface's columns from the view's visible columns.</summary>
        Friend Sub ViewLayoutChanged(ByVal v As BaseView)
            If v IsNot _mainView OrElse View Is Nothing Then Return
            Syncing += 1
            Try
                View.HideEditor()
                Surface.Columns.Clear()
                Dim grouped As List(Of GridColumn) = View.GroupedColumns()
                Dim showGrouped As Boolean = GView Is Nothing OrElse GView.OptionsView.ShowGroupedColumns
                For Each c As GridColumn In View.VisibleColumns
                    If Not showGrouped AndAlso grouped.Contains(c) Then Continue For
                    Dim dc As New DataGridViewTextBoxColumn()
                    dc.Tag = c
                    dc.HeaderText = c.GetCaption
                    dc.Name = If(String.IsNullOrEmpty(c.Name), c.FieldName, c.Name)
                    dc.Width = Math.Max(5, c.Width)
                    dc.SortMode = DataGridViewColumnSortMode.Programmatic
                    dc.ReadOnly = True
                    If c.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending Then dc.HeaderCell.SortGlyphDirection = SortOrder.Ascending
                    If c.SortOrder = DevExpress.Data.ColumnSortOrder.Descending Then dc.HeaderCell.SortGlyphDirection = SortOrder.Descending
                    Surface.Columns.Add(dc)
                Next
                Dim g As GridView = GView
                If g IsNot Nothing Then
                    Surface.MultiSelect = g.OptionsSelection.MultiSelect
                    _footer.Visible = g.OptionsView.ShowFooter
                    Surface.ColumnHeadersVisible = g.OptionsView.ShowColumnHeaders
                    Surface.RowHeadersVisible = g.OptionsView.ShowIndicator
                    ' ColumnAutoWidth does not stretch the columns to the grid's width in this
                    ' stub, because each surface column keeps its GridColumn width. DevExpress
                    ' instead shrinks or widens the columns so that they fill the view.
                    If g.OptionsView.ColumnAutoWidth Then
                        Surface.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
                    End If
                End If
            Finally
                Syncing -= 1
            End Try
            ViewDataChanged(v)
        End Sub

        ''' <summary>Makes the surface show the view's display rows and focus.</summary>
        Friend Sub ViewDataChanged(ByVal v As BaseView)
            If v IsNot _mainView OrElse View Is Nothing Then Return
            Syncing += 1
            Try
                If View.ActiveEditor IsNot Nothing Then View.HideEditor()
                Dim n As Integer = View.Display.Count
                If Surface.Columns.Count = 0 Then n = 0
                If Surface.RowCount <> n Then
                    Surface.RowCount = 0
                    If n > 0 Then Surface.RowCount = n
                End If
                _footerRowHandled.Clear()
                Surface.Invalidate()
                _footer.Invalidate()
                SyncFocus(v)
            Finally
                Syncing -= 1
            End Try
            _navigator.UpdateText()
        End Sub

        Private Function DisplayIndexOf(ByVal handle As Integer) As Integer
            Dim d As List(Of ColumnView.DisplayRow) = View.Display
            For i As Integer = 0 To d.Count - 1
                If d(i).Handle = handle AndAlso d(i).Kind <> ColumnView.RowKind.GroupFooter Then Return i
            Next
            Return -1
        End Function

        Private Function SurfaceColumnOf(ByVal col As GridColumn) As Integer
            For i As Integer = 0 To Surface.Columns.Count - 1
                If Surface.Columns(i).Tag Is col Then Return i
            Next
            Return -1
        End Function

        Friend Sub SyncFocus(ByVal v As BaseView)
            If v IsNot _mainView OrElse View Is Nothing Then Return
            Syncing += 1
            Try
                Dim r As Integer = DisplayIndexOf(View.FocusedRowHandle)
                Dim c As Integer = SurfaceColumnOf(View.FocusedColumn)
                If c < 0 AndAlso Surface.Columns.Count > 0 Then c = 0
                If r >= 0 AndAlso r < Surface.RowCount AndAlso c >= 0 Then
                    If Surface.CurrentCell Is Nothing OrElse Surface.CurrentCell.RowIndex <> r OrElse Surface.CurrentCell.ColumnIndex <> c Then
                        Try
                            Surface.CurrentCell = Surface(c, r)
                        Catch
                        End Try
                    End If
                    If Not Surface.MultiSelect Then
                        Try
                            If Not Surface.Rows(r).Selected Then Surface.Rows(r).Selected = True
                        Catch
                        End Try
                    End If
                ElseIf Surface.CurrentCell IsNot Nothing AndAlso r < 0 Then
                    Try
                        Surface.ClearSelection()
                    Catch
                    End Try
                End If
            Finally
                Syncing -= 1
            End Try
            ShowColumnErrors()
            _navigator.UpdateText()
        End Sub

        Friend Sub SyncSelection(ByVal v As BaseView)
            If v IsNot _mainView OrElse View Is Nothing Then Return
            Syncing += 1
            Try
                Dim sel As Integer() = View.GetSelectedRows()
                Surface.ClearSelection()
                For Each h As Integer In sel
                    Dim r As Integer = DisplayIndexOf(h)
                    If r >= 0 AndAlso r < Surface.RowCount Then Surface.Rows(r).Selected = True
                Next
            Catch
            Finally
                Syncing -= 1
            End Try
        End Sub

        Friend Property TopDisplayIndex As Integer
            Get
                Return Math.Max(0, Surface.FirstDisplayedScrollingRowIndex)
            End Get
            Set(ByVal value As Integer)
                Try
                    If Surface.RowCount > 0 Then Surface.FirstDisplayedScrollingRowIndex = Math.Max(0, Math.Min(value, Surface.RowCount - 1))
                Catch
                End Try
            End Set
        End Property

        Friend Sub PlaceEditor(ByVal v As ColumnView, ByVal ed As Control, ByVal handle As Integer, ByVal col As GridColumn)
            Dim r As Integer = DisplayIndexOf(handle)
            Dim c As Integer = SurfaceColumnOf(col)
            Dim rect As Rectangle = Rectangle.Empty
            If r >= 0 AndAlso c >= 0 Then
                Try
                    Surface.FirstDisplayedScrollingRowIndex = Math.Min(Surface.FirstDisplayedScrollingRowIndex, r)
                Catch
                End Try
                rect = Surface.GetCellDisplayRectangle(c, r, False)
            End If
            If rect.IsEmpty Then rect = New Rectangle(0, 0, 120, 20)
            Syncing += 1
            Try
                ed.Bounds = rect
                Surface.Controls.Add(ed)
                ed.BringToFront()
            Finally
                Syncing -= 1
            End Try
            SyncFocus(v)
            ed.Focus()
        End Sub

        Friend Sub MoveColumn(ByVal v As ColumnView, ByVal delta As Integer)
            Dim vis As List(Of GridColumn) = v.VisibleColumns
            Dim i As Integer = vis.IndexOf(v.FocusedColumn)
            Dim j As Integer = i + delta
            While j >= 0 AndAlso j < vis.Count AndAlso Not vis(j).OptionsColumn.AllowFocus
                j += delta
            End While
            If j >= 0 AndAlso j < vis.Count Then v.FocusedColumn = vis(j)
        End Sub

        Friend Sub BestFit(ByVal v As ColumnView)
            If v IsNot _mainView Then Return
            Syncing += 1
            Try
                Surface.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
                For Each dc As DataGridViewColumn In Surface.Columns
                    Dim c As GridColumn = TryCast(dc.Tag, GridColumn)
                    If c IsNot Nothing Then c.SetWidthSilently(dc.Width)
                Next
            Catch
            Finally
                Syncing -= 1
            End Try
        End Sub

        Friend Function HitTest(ByVal v As ColumnView, ByVal pt As Point) As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
            Dim hi As New DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo With {.View = v, .HitPoint = pt}
            If v IsNot _mainView Then Return hi
            Dim sp As Point = Surface.PointToClient(PointToScreen(pt))
            Dim h As DataGridView.HitTestInfo = Surface.HitTest(sp.X, sp.Y)
            If h.ColumnIndex >= 0 AndAlso h.ColumnIndex < Surface.Columns.Count Then hi.Column = TryCast(Surface.Columns(h.ColumnIndex).Tag, GridColumn)
            If h.Type = DataGridViewHitTestType.ColumnHeader Then
                hi.InColumn = True
            ElseIf h.RowIndex >= 0 AndAlso h.RowIndex < View.Display.Count Then
                Dim d As ColumnView.DisplayRow = View.Display(h.RowIndex)
                hi.RowHandle = d.Handle
                If d.Kind = ColumnView.RowKind.Group Then
                    hi.InGroupRow = True
                    hi.InRow = True
                ElseIf d.Kind <> ColumnView.RowKind.GroupFooter Then
                    hi.InRow = True
                    hi.InRowCell = (h.Type = DataGridViewHitTestType.Cell AndAlso hi.Column IsNot Nothing)
                End If
            End If
            Return hi
        End Function
#End Region

#Region "Surface events"
        Private Function RowAt(ByVal index As Integer) As ColumnView.DisplayRow
            If View Is Nothing OrElse index < 0 OrElse index >= View.Display.Count Then Return Nothing
            Return View.Display(index)
        End Function

        Private Function ColumnAt(ByVal index As Integer) As GridColumn
            If index < 0 OrElse index >= Surface.Columns.Count Then Return Nothing
            Return TryCast(Surface.Columns(index).Tag, GridColumn)
        End Function

        Private Function GroupText(ByVal g As ColumnView.GroupInfo) As String
            Dim v As ColumnView = View
            Dim t As String = g.Column.GetCaption & ": " & v.FormatCellText(g.FirstRow, g.Column, g.Value, True)
            Dim extra As New List(Of String)
            For Each s As GridSummaryItem In v.GroupSummary
                Dim gs As GridGroupSummaryItem = TryCast(s, GridGroupSummaryItem)
                If gs IsNot Nothing AndAlso gs.ShowInGroupColumnFooter IsNot Nothing Then Continue For
                Dim o As Object = Nothing
                g.Summaries.TryGetValue(s, o)
                Dim txt As String = GridSummaryItem.FormatSummary(s.DisplayFormat, o)
                If txt <> "" Then extra.Add(txt)
            Next
            If extra.Count > 0 Then t &= " (" & String.Join(", ", extra) & ")"
            Return t
        End Function

        Private Function GroupFooterCellText(ByVal g As ColumnView.GroupInfo, ByVal col As GridColumn, ByRef value As Object) As String
            For Each s As GridSummaryItem In View.GroupSummary
                Dim gs As GridGroupSummaryItem = TryCast(s, GridGroupSummaryItem)
                If gs IsNot Nothing AndAlso gs.ShowInGroupColumnFooter Is col Then
                    g.Summaries.TryGetValue(s, value)
                    Return GridSummaryItem.FormatSummary(s.DisplayFormat, value)
                End If
            Next
            Return ""
        End Function

        Private Sub Surface_CellValueNeeded(ByVal sender As Object, ByVal e As DataGridViewCellValueEventArgs)
            Dim d As ColumnView.DisplayRow = RowAt(e.RowIndex)
            Dim c As GridColumn = ColumnAt(e.ColumnIndex)
            If d Is Nothing OrElse c Is Nothing Then Return
            Try
                Select Case d.Kind
                    Case ColumnView.RowKind.Data
                        e.Value = View.GetRowCellDisplayText(d.Handle, c)
                    Case ColumnView.RowKind.NewItem
                        If View.GetRow(NewItemRowHandle) IsNot Nothing Then
                            e.Value = View.GetRowCellDisplayText(NewItemRowHandle, c)
                        ElseIf e.ColumnIndex = 0 AndAlso GView IsNot Nothing Then
                            e.Value = GView.NewItemRowText
                        End If
                    Case ColumnView.RowKind.AutoFilter
                        Dim f As String = Nothing
                        View.Filters.TryGetValue(c, f)
                        e.Value = f
                    Case ColumnView.RowKind.Group
                        e.Value = ""
                    Case ColumnView.RowKind.GroupFooter
                        e.Value = GroupFooterCellText(d.Group, c, Nothing)
                End Select
            Catch
                e.Value = ""
            End Try
        End Sub

        ''' <summary>Sets the focused row's column errors as its surface cells' ErrorText and clears them elsewhere (Mono never raises CellErrorTextNeeded).</summary>
        Private Sub ShowColumnErrors()
            If _errorCells.Count > 0 Then
                ' Mono hides an error icon's tooltip only while the icon is there: hide it before the icons go
                Dim hideTip As Reflection.MethodInfo = GetType(DataGridView).GetMethod("MouseLeftErrorIcon", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                If hideTip IsNot Nothing Then hideTip.Invoke(Surface, New Object() {Nothing})
            End If
            For Each cell As DataGridViewCell In _errorCells
                Try
                    cell.ErrorText = ""
                Catch
                End Try
            Next
            _errorCells.Clear()
            If View Is Nothing OrElse Not View.HasColumnErrors Then Return
            Dim r As Integer = DisplayIndexOf(View.FocusedRowHandle)
            Dim d As ColumnView.DisplayRow = RowAt(r)
            If d Is Nothing OrElse r >= Surface.RowCount OrElse Not (d.Kind = ColumnView.RowKind.Data OrElse d.Kind = ColumnView.RowKind.NewItem) Then Return
            For c As Integer = 0 To Surface.Columns.Count - 1
                Dim t As String = View.GetColumnError(ColumnAt(c))
                If Not String.IsNullOrEmpty(t) Then
                    Surface(c, r).ErrorText = t
                    _errorCells.Add(Surface(c, r))
                End If
            Next
        End Sub

        Private Shared Function HAlign(ByVal ap As DevExpress.Utils.AppearanceObject) As String
            Try
                Return ap.TextOptions.HAlignment.ToString()
            Catch
                Return ""
            End Try
        End Function

        Private Sub Surface_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs)
            Dim d As ColumnView.DisplayRow = RowAt(e.RowIndex)
            Dim c As GridColumn = ColumnAt(e.ColumnIndex)
            If d Is Nothing OrElse c Is Nothing Then Return
            Try
                Dim g As GridView = GView
                Dim ap As New DevExpress.Utils.AppearanceObject()
                If Not c.AppearanceCell.BackColor.IsEmpty Then ap.BackColor = c.AppearanceCell.BackColor
                If Not c.AppearanceCell.ForeColor.IsEmpty Then ap.ForeColor = c.AppearanceCell.ForeColor
                If c.AppearanceCell.Font IsNot Nothing Then ap.Font = c.AppearanceCell.Font
                Dim value As Object = Nothing
                Select Case d.Kind
                    Case ColumnView.RowKind.Data
                        value = View.GetRowCellValue(d.Handle, c)
                        If g IsNot Nothing AndAlso g.OptionsView.EnableAppearanceEvenRow AndAlso d.Handle Mod 2 = 1 AndAlso ap.BackColor.IsEmpty Then
                            ap.BackColor = If(g.Appearance.EvenRow.BackColor.IsEmpty, Color.FromArgb(242, 246, 252), g.Appearance.EvenRow.BackColor)
                        End If
                        View.RaiseRowCellStyle(New RowCellStyleEventArgs(d.Handle, c, value, ap))
                    Case ColumnView.RowKind.NewItem
                        If g IsNot Nothing AndAlso Not g.Appearance.TopNewRow.BackColor.IsEmpty Then ap.BackColor = g.Appearance.TopNewRow.BackColor
                        value = View.GetRowCellValue(NewItemRowHandle, c)
                        View.RaiseRowCellStyle(New RowCellStyleEventArgs(NewItemRowHandle, c, value, ap))
                    Case ColumnView.RowKind.AutoFilter
                        ap.BackColor = Color.FromArgb(235, 235, 235)
                    Case ColumnView.RowKind.Group
                        ap.BackColor = Color.FromArgb(225, 230, 240)
                    Case ColumnView.RowKind.GroupFooter
                        ap.BackColor = Color.FromArgb(235, 235, 235)
                End Select
                ' a colour column shows its colour
                If TypeOf c.ColumnEdit Is DevExpress.XtraEditors.Repository.RepositoryItemColorEdit AndAlso (d.Kind = ColumnView.RowKind.Data OrElse d.Kind = ColumnView.RowKind.NewItem) Then
                    Dim xC As Color = DevExpress.XtraEditors.Repository.RepositoryItemColorEdit.ToColor(value)
                    If xC.A = 255 Then ap.BackColor = xC
                End If
                If Not ap.BackColor.IsEmpty Then
                    e.CellStyle.BackColor = ap.BackColor
                    e.CellStyle.SelectionBackColor = Blend(ap.BackColor, Surface.DefaultCellStyle.SelectionBackColor)
                End If
                If Not ap.ForeColor.IsEmpty Then
                    e.CellStyle.ForeColor = ap.ForeColor
                    e.CellStyle.SelectionForeColor = ap.ForeColor
                End If
                If ap.Font IsNot Nothing Then e.CellStyle.Font = ap.Font
                Dim ha As String = HAlign(c.AppearanceCell)
                If ha = "" OrElse ha = "Default" Then
                    If value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso IsNumeric(value) AndAlso Not TypeOf value Is String AndAlso Not TypeOf value Is Boolean AndAlso c.ColumnEdit Is Nothing Then ha = "Far"
                    If d.Kind = ColumnView.RowKind.GroupFooter Then ha = "Far"
                End If
                Select Case ha
                    Case "Far" : e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    Case "Center" : e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    Case Else : e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End Select
            Catch
            End Try
        End Sub

        Private Shared Function Blend(ByVal a As Color, ByVal b As Color) As Color
            Return Color.FromArgb((CInt(a.R) + b.R) \ 2, (CInt(a.G) + b.G) \ 2, (CInt(a.B) + b.B) \ 2)
        End Function

        Private Sub Surface_RowPrePaint(ByVal sender As Object, ByVal e As DataGridViewRowPrePaintEventArgs)
            Dim d As ColumnView.DisplayRow = RowAt(e.RowIndex)
            If d Is Nothing OrElse d.Kind <> ColumnView.RowKind.GroupFooter Then Return
            Try
                Dim a As New RowObjectCustomDrawEventArgs(d.Handle, e.Graphics, e.RowBounds)
                View.RaiseCustomDrawRowFooter(a)
                If a.Handled Then
                    _footerRowHandled.Add(e.RowIndex)
                Else
                    _footerRowHandled.Remove(e.RowIndex)
                End If
            Catch
            End Try
        End Sub

        Private Sub Surface_CellPainting(ByVal sender As Object, ByVal e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex < 0 Then Return
            Dim d As ColumnView.DisplayRow = RowAt(e.RowIndex)
            Dim c As GridColumn = ColumnAt(e.ColumnIndex)
            If d Is Nothing OrElse c Is Nothing OrElse d.Kind <> ColumnView.RowKind.GroupFooter Then Return
            Try
                Dim value As Object = Nothing
                Dim txt As String = GroupFooterCellText(d.Group, c, value)
                Dim a As New FooterCellCustomDrawEventArgs(d.Handle, c, e.Graphics, e.CellBounds, txt, value)
                View.RaiseCustomDrawRowFooterCell(a)
                If a.Handled Then
                    e.Handled = True
                    Return
                End If
                If Not _footerRowHandled.Contains(e.RowIndex) Then
                    Using br As New SolidBrush(If(a.Appearance.BackColor.IsEmpty, e.CellStyle.BackColor, a.Appearance.BackColor))
                        e.Graphics.FillRectangle(br, e.CellBounds)
                    End Using
                    e.Paint(e.CellBounds, DataGridViewPaintParts.Border)
                End If
                Dim fc As Color = If(a.Appearance.ForeColor.IsEmpty, Color.Black, a.Appearance.ForeColor)
                TextRenderer.DrawText(e.Graphics, a.Info.DisplayText, If(e.CellStyle.Font, Font), Rectangle.Inflate(e.CellBounds, -2, 0), fc, TextFormatFlags.Right Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                e.Handled = True
            Catch
            End Try
        End Sub

        Private Sub Surface_RowPostPaint(ByVal sender As Object, ByVal e As DataGridViewRowPostPaintEventArgs)
            Dim d As ColumnView.DisplayRow = RowAt(e.RowIndex)
            If d Is Nothing OrElse d.Kind <> ColumnView.RowKind.Group Then Return
            Try
                Dim left As Integer = If(Surface.RowHeadersVisible, Surface.RowHeadersWidth, 0)
                Dim r As New Rectangle(e.RowBounds.X + left + d.Level * 12, e.RowBounds.Y, Math.Max(10, Surface.DisplayRectangle.Width - left - d.Level * 12), e.RowBounds.Height - 1)
                Using br As New SolidBrush(Color.FromArgb(225, 230, 240))
                    e.Graphics.FillRectangle(br, r)
                End Using
                Dim sign As String = If(d.Group.Expanded, "[-] ", "[+] ")
                TextRenderer.DrawText(e.Graphics, sign & GroupText(d.Group), Surface.Font, r, Color.Black, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            Catch
            End Try
        End Sub

        Private Sub Footer_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
            If View Is Nothing Then Return
            Try
                Dim g As GridView = GView
                For i As Integer = 0 To Surface.Columns.Count - 1
                    Dim c As GridColumn = ColumnAt(i)
                    If c Is Nothing Then Continue For
                    Dim rect As Rectangle = Surface.GetColumnDisplayRectangle(i, False)
                    If rect.Width <= 0 Then Continue For
                    rect = New Rectangle(rect.X, 1, rect.Width, _footer.Height - 2)
                    Dim txt As String = ""
                    If c.SummaryItem.SummaryType <> DevExpress.Data.SummaryItemType.None Then txt = c.SummaryItem.GetDisplayText(c.SummaryItem.SummaryValue)
                    Dim a As New FooterCellCustomDrawEventArgs(InvalidRowHandle, c, e.Graphics, rect, txt, c.SummaryItem.SummaryValue)
                    If g IsNot Nothing Then
                        If Not g.Appearance.FooterPanel.ForeColor.IsEmpty Then a.Appearance.ForeColor = g.Appearance.FooterPanel.ForeColor
                    End If
                    View.RaiseCustomDrawFooterCell(a)
                    If a.Handled Then Continue For
                    If Not a.Appearance.BackColor.IsEmpty Then
                        Using br As New SolidBrush(a.Appearance.BackColor)
                            e.Graphics.FillRectangle(br, rect)
                        End Using
                    End If
                    If a.Info.DisplayText <> "" Then
                        ControlPaint.DrawBorder(e.Graphics, rect, SystemColors.ControlDark, ButtonBorderStyle.Solid)
                        Dim f As Font = Font
                        If g IsNot Nothing AndAlso g.Appearance.FooterPanel.Font IsNot Nothing Then f = g.Appearance.FooterPanel.Font
                        TextRenderer.DrawText(e.Graphics, a.Info.DisplayText, f, Rectangle.Inflate(rect, -2, 0), If(a.Appearance.ForeColor.IsEmpty, Color.Black, a.Appearance.ForeColor), TextFormatFlags.Right Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                    End If
                Next
            Catch
            End Try
        End Sub

        Private Sub Surface_Scroll(ByVal sender As Object, ByVal e As ScrollEventArgs)
            If View IsNot Nothing AndAlso View.ActiveEditor IsNot Nothing Then View.CloseEditor()
            _footer.Invalidate()
        End Sub

        Private _revertPending As Boolean

        Private Sub Surface_CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs)
            If Syncing > 0 OrElse View Is Nothing OrElse Surface.CurrentCell Is Nothing Then Return
            Dim d As ColumnView.DisplayRow = RowAt(Surface.CurrentCell.RowIndex)
            Dim c As GridColumn = ColumnAt(Surface.CurrentCell.ColumnIndex)
            If d Is Nothing Then Return
            Dim h As Integer = d.Handle
            If d.Kind = ColumnView.RowKind.GroupFooter Then Return
            If h <> View.FocusedRowHandle Then
                If Not View.LeaveRow() Then
                    If Not _revertPending Then
                        _revertPending = True
                        BeginInvoke(New MethodInvoker(Sub()
                                                          _revertPending = False
                                                          SyncFocus(View)
                                                      End Sub))
                    End If
                    Return
                End If
                ' committing may have rebuilt the rows: find the clicked row again
                d = RowAt(Surface.CurrentCell.RowIndex)
                If d IsNot Nothing Then h = d.Handle
            End If
            If c IsNot Nothing AndAlso Not c.OptionsColumn.AllowFocus Then c = Nothing
            View.SetFocusFromGrid(h, c)
            _navigator.UpdateText()
        End Sub

        Private Sub Surface_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
            If Syncing > 0 OrElse View Is Nothing Then Return
            Dim l As New List(Of Integer)
            For Each r As DataGridViewRow In Surface.SelectedRows
                Dim d As ColumnView.DisplayRow = RowAt(r.Index)
                If d IsNot Nothing AndAlso d.Kind = ColumnView.RowKind.Data Then l.Add(d.Handle)
            Next
            View.SetSelectionFromGrid(l)
        End Sub

        Private Sub Surface_CellMouseDown(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
            _mouseDownWasCurrent = Surface.CurrentCell IsNot Nothing AndAlso Surface.CurrentCell.RowIndex = e.RowIndex AndAlso Surface.CurrentCell.ColumnIndex = e.ColumnIndex
            If View IsNot Nothing AndAlso View.ActiveEditor IsNot Nothing Then View.CloseEditor()
        End Sub

        Private Sub Surface_CellMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
            If View Is Nothing OrElse e.RowIndex < 0 OrElse e.Button <> MouseButtons.Left Then Return
            Dim d As ColumnView.DisplayRow = RowAt(e.RowIndex)
            If d Is Nothing Then Return
            If d.Kind = ColumnView.RowKind.Group Then
                ' A single left click anywhere on a group row expands or collapses it in this
                ' stub, whereas in DevExpress a plain click on the row only focuses it, and its
                ' expand button or a double click toggles it.
                View.SetGroupExpanded(d.Group, Not d.Group.Expanded)
                Return
            End If
            If e.ColumnIndex < 0 Then Return
            Dim firstClick As Boolean = False
            Dim g As GridView = GView
            If g IsNot Nothing Then
                Dim m As String = g.OptionsBehavior.EditorShowMode.ToString()
                firstClick = (m = "MouseDown" OrElse m = "MouseUp" OrElse m = "Click")
            End If
            If (_mouseDownWasCurrent OrElse firstClick OrElse d.Kind = ColumnView.RowKind.NewItem OrElse d.Kind = ColumnView.RowKind.AutoFilter) AndAlso View.FocusedRowHandle = d.Handle Then
                View.ShowEditor()
            End If
        End Sub

        Private Sub Surface_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
            Dim c As GridColumn = ColumnAt(e.ColumnIndex)
            Dim g As GridView = GView
            If c Is Nothing OrElse View Is Nothing OrElse e.Button <> MouseButtons.Left Then Return
            If g IsNot Nothing AndAlso Not g.OptionsCustomization.AllowSort Then Return
            If Convert.ToString(c.OptionsColumn.AllowSort) = "False" Then Return
            If Not View.LeaveRow() Then Return
            ' A header click in this stub replaces any earlier sort with this column alone, keeps
            ' the grouped columns, and flips between ascending and descending. DevExpress also
            ' lets Shift+click add the column to the existing sort and Ctrl+click clear its sort.
            Dim newOrder As DevExpress.Data.ColumnSortOrder = If(c.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending, DevExpress.Data.ColumnSortOrder.Descending, DevExpress.Data.ColumnSortOrder.Ascending)
            Dim groups As New List(Of GridColumnSortInfo)
            For i As Integer = 0 To View.GroupCount - 1
                groups.Add(View.SortInfo(i))
            Next
            Dim gc As Integer = View.GroupCount
            Dim isGroup As Boolean = False
            For Each s As GridColumnSortInfo In groups
                If s.Column Is c Then
                    s.SortOrder = newOrder
                    isGroup = True
                End If
            Next
            If Not isGroup Then groups.Add(New GridColumnSortInfo(c, newOrder))
            View.SortInfo.ClearAndAddRange(groups.ToArray(), gc)
            ViewLayoutChanged(View)
        End Sub

        Private Sub Surface_ColumnWidthChanged(ByVal sender As Object, ByVal e As DataGridViewColumnEventArgs)
            If Syncing > 0 Then Return
            Dim c As GridColumn = TryCast(e.Column.Tag, GridColumn)
            If c IsNot Nothing Then c.SetWidthSilently(e.Column.Width)
            _footer.Invalidate()
        End Sub

        Private Sub Surface_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If View Is Nothing Then Return
            View.RaiseKeyDown(e)
            If e.Handled Then Return
            Select Case e.KeyCode
                Case Keys.Escape
                    If View.IsRowModified Then
                        View.CancelUpdateCurrentRow()
                        e.Handled = True
                    End If
            End Select
        End Sub

        Private Sub Surface_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
            If View Is Nothing Then Return
            View.RaiseKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) Then Return
            View.ShowEditor()
            Dim ed As Control = View.ActiveEditor
            If ed Is Nothing Then Return
            Dim tb As TextBoxBase = FindTextBox(ed)
            If tb IsNot Nothing Then
                tb.Text = e.KeyChar.ToString()
                tb.SelectionStart = tb.Text.Length
                e.Handled = True
            End If
        End Sub

        Private Shared Function FindTextBox(ByVal c As Control) As TextBoxBase
            If TypeOf c Is TextBoxBase Then Return DirectCast(c, TextBoxBase)
            For Each ch As Control In c.Controls
                Dim t As TextBoxBase = FindTextBox(ch)
                If t IsNot Nothing Then Return t
            Next
            Return Nothing
        End Function

        Private Sub Surface_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
            If View IsNot Nothing Then View.RaiseDoubleClick(e)
            OnDoubleClick(e)
        End Sub

        Private Sub Surface_Click(ByVal sender As Object, ByVal e As EventArgs)
            If View IsNot Nothing Then View.RaiseClick(e)
            OnClick(e)
        End Sub

        Private Sub Surface_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
            Dim pt As Point = PointToClient(Surface.PointToScreen(e.Location))
            Dim me2 As New MouseEventArgs(e.Button, e.Clicks, pt.X, pt.Y, e.Delta)
            If View IsNot Nothing Then View.RaiseMouseDown(me2)
            OnMouseDown(me2)
        End Sub
#End Region

        ''' <summary>Data the view took in while the grid had no window (a hidden tab page) is shown once it gets one.</summary>
        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            If View IsNot Nothing Then View.EnsureBuilt()
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            If Surface.CanFocus Then Surface.Focus()
        End Sub

        ''' <summary>Esc ends the in-place edit, then drops the row's changes; only then does it reach the form (its CancelButton).</summary>
        Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
            Dim v As ColumnView = View
            If keyData = Keys.Escape AndAlso v IsNot Nothing Then
                If v.ActiveEditor IsNot Nothing Then
                    v.HideEditor()
                    FocusGrid()
                    Return True
                End If
                If v.IsRowModified Then
                    v.CancelUpdateCurrentRow()
                    Return True
                End If
            End If
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        ''' <summary>Leaving the grid (or the form's Validate()) posts the editor and validates/commits the focused row.</summary>
        Protected Overrides Sub OnValidating(ByVal e As CancelEventArgs)
            MyBase.OnValidating(e)
            Dim v As ColumnView = View
            If v Is Nothing Then Return
            Try
                v.UpdateCurrentRow()
            Catch
            End Try
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                Try
                    Dim v As ColumnView = View
                    If v IsNot Nothing Then v.HideEditor()
                Catch
                End Try
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>Look-and-feel settings; only stored.</summary>
    Public Class GridLookAndFeel
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property UseWindowsXPTheme As Boolean
        Public Property SkinName As String = ""
        Public Property Style As Object
    End Class

End Namespace
