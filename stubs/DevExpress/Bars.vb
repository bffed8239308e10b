' Stand-in for DevExpress.XtraBars and DevExpress.XtraBars.Alerter (bar manager, bars, bar items, alert pop-ups), built on WinForms MenuStrip/StatusStrip and small forms.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.XtraBars

    Public Enum BarItemVisibility
        Always
        Never
        ''' <summary>
        ''' Only Never hides an item in this stub, so OnlyInCustomizing items stay visible at
        ''' runtime; DevExpress shows such items only while the bars are being customized.
        ''' </summary>
        OnlyInCustomizing
        OnlyInRuntime
    End Enum

    Public Enum BarDockStyle
        None
        Left
        Top
        Right
        Bottom
        Standalone
    End Enum

    Public Enum BarItemPaintStyle
        Standard
        Caption
        CaptionInMenu
        CaptionGlyph
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Private ReadOnly m_item As BarItem
        Private ReadOnly m_link As BarItemLink
        Public Sub New(ByVal item As BarItem, ByVal link As BarItemLink)
            m_item = item
            m_link = link
        End Sub
        Public ReadOnly Property Item As BarItem
            Get
                Return m_item
            End Get
        End Property
        Public ReadOnly Property Link As BarItemLink
            Get
                Return m_link
            End Get
        End Property
    End Class

    Public Delegate Sub ItemClickEventHandler(ByVal sender As Object, ByVal e As ItemClickEventArgs)

    ''' <summary>Options of a bar; customization flags are stored only.</summary>
    Public Class BarOptions
        Public Property AllowCollapse As Boolean = True
        Public Property AllowDelete As Boolean = True
        Public Property AllowQuickCustomization As Boolean = True
        Public Property AllowRename As Boolean = True
        Public Property DisableCustomization As Boolean
        Public Property DrawDragBorder As Boolean = True
        Public Property MultiLine As Boolean
        Public Property UseWholeRow As Boolean
        Public Property DrawSizeGrip As Boolean
    End Class

    ''' <summary>One appearance of an item in a bar or a sub-menu.</summary>
    Public Class BarItemLink
        Private ReadOnly m_item As BarItem
        Private m_beginGroup As Boolean
        Friend Owner As BarItemLinkCollection
        Friend UI As ToolStripItem
        Friend Separator As ToolStripSeparator

        Friend Sub New(ByVal item As BarItem)
            m_item = item
        End Sub

        Public ReadOnly Property Item As BarItem
            Get
                Return m_item
            End Get
        End Property

        Public Property BeginGroup As Boolean
            Get
                Return m_beginGroup
            End Get
            Set(ByVal value As Boolean)
                If m_beginGroup = value Then Return
                m_beginGroup = value
                If Owner IsNot Nothing Then Owner.NotifyChanged()
            End Set
        End Property

        Public ReadOnly Property Caption As String
            Get
                Return m_item.Caption
            End Get
        End Property

        Public ReadOnly Property Visible As Boolean
            Get
                Return m_item.Visibility <> BarItemVisibility.Never
            End Get
        End Property
    End Class

    ''' <summary>The links of a bar or a sub-menu, in order.</summary>
    Public Class BarItemLinkCollection
        Implements IEnumerable

        Private ReadOnly m_list As New List(Of BarItemLink)
        Private ReadOnly m_changed As Action
        Friend Manager As BarManager
        Friend OwnerItem As BarItem

        Friend Sub New(ByVal changed As Action)
            m_changed = changed
        End Sub

        Friend Sub NotifyChanged()
            If m_changed IsNot Nothing Then m_changed()
        End Sub

        Public Function Add(ByVal item As BarItem) As BarItemLink
            Return Insert(m_list.Count, item)
        End Function

        Public Function Add(ByVal item As BarItem, ByVal beginGroup As Boolean) As BarItemLink
            Dim l = Add(item)
            l.BeginGroup = beginGroup
            Return l
        End Function

        Public Function Insert(ByVal index As Integer, ByVal item As BarItem) As BarItemLink
            If item Is Nothing Then Throw New ArgumentNullException("item")
            Dim l As New BarItemLink(item)
            l.Owner = Me
            item.LinkList.Add(l)
            m_list.Insert(Math.Max(0, Math.Min(index, m_list.Count)), l)
            NotifyChanged()
            Return l
        End Function

        Public Sub Remove(ByVal link As BarItemLink)
            If link Is Nothing OrElse Not m_list.Remove(link) Then Return
            Detach(link)
            NotifyChanged()
        End Sub

        Public Sub RemoveAt(ByVal index As Integer)
            Remove(m_list(index))
        End Sub

        Public Sub Clear()
            If m_list.Count = 0 Then Return
            For Each l In m_list
                Detach(l)
            Next
            m_list.Clear()
            NotifyChanged()
        End Sub

        Private Shared Sub Detach(ByVal l As BarItemLink)
            l.Item.LinkList.Remove(l)
            l.Owner = Nothing
            l.UI = Nothing
            l.Separator = Nothing
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return m_list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As BarItemLink
            Get
                Return m_list(index)
            End Get
        End Property

        Friend Function ToArray() As BarItemLink()
            Return m_list.ToArray()
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_list.ToArray().GetEnumerator()
        End Function
    End Class

    ''' <summary>Designer-style description of a link (item and group start).</summary>
    Public Class LinkPersistInfo
        Public Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Sub New(ByVal item As BarItem)
            Me.Item = item
        End Sub
        Public Sub New(ByVal item As BarItem, ByVal beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
    End Class

    Public Class LinksInfo
        Private ReadOnly m_links As BarItemLinkCollection
        Friend Sub New(ByVal links As BarItemLinkCollection)
            m_links = links
        End Sub
        Public Sub Add(ByVal info As LinkPersistInfo)
            m_links.Add(info.Item).BeginGroup = info.BeginGroup
        End Sub
        Public Sub AddRange(ByVal infos As LinkPersistInfo())
            For Each i In infos
                Add(i)
            Next
        End Sub
    End Class

    ''' <summary>Base of every bar item. State is kept and mirrored on every link's menu/status element.</summary>
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class BarItem
        Inherits Component

        Private m_caption As String = ""
        Private m_enabled As Boolean = True
        Private m_visibility As BarItemVisibility = BarItemVisibility.Always
        Private m_imageIndex As Integer = -1
        Private m_glyph As Image
        Private m_hint As String = ""
        Friend ReadOnly LinkList As New List(Of BarItemLink)
        Friend Manager As BarManager

        Public Event ItemClick As ItemClickEventHandler

        Public Property Id As Integer = -1
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property PaintStyle As BarItemPaintStyle
        ''' <summary>
        ''' Stored only in this stub: no key handling is wired to it, so pressing the shortcut never
        ''' raises ItemClick, unlike DevExpress, where the shortcut invokes the item.
        ''' </summary>
        Public Property ItemShortcut As Object
        Public Property Alignment As Object
        Public Property AutoSize As Object
        Public Property Width As Integer
        Public Property TextAlignment As Object
        Public Property Border As Object
        Public Property CategoryGuid As Guid
        Public Property LargeImageIndex As Integer = -1

        Public Property Caption As String
            Get
                Return m_caption
            End Get
            Set(ByVal value As String)
                m_caption = If(value, "")
                UpdateLinks()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return m_enabled
            End Get
            Set(ByVal value As Boolean)
                m_enabled = value
                UpdateLinks()
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return m_visibility
            End Get
            Set(ByVal value As BarItemVisibility)
                m_visibility = value
                UpdateLinks()
            End Set
        End Property

        Public Property ImageIndex As Integer
            Get
                Return m_imageIndex
            End Get
            Set(ByVal value As Integer)
                m_imageIndex = value
                UpdateLinks()
            End Set
        End Property

        Public Property Glyph As Image
            Get
                Return m_glyph
            End Get
            Set(ByVal value As Image)
                m_glyph = value
                UpdateLinks()
            End Set
        End Property

        Public Property Hint As String
            Get
                Return m_hint
            End Get
            Set(ByVal value As String)
                m_hint = If(value, "")
                UpdateLinks()
            End Set
        End Property

        Public ReadOnly Property Links As BarItemLink()
            Get
                Return LinkList.ToArray()
            End Get
        End Property

        ''' <summary>Raises ItemClick as a click on the first link would.</summary>
        Public Sub PerformClick()
            OnItemClick(If(LinkList.Count > 0, LinkList(0), Nothing))
        End Sub

        Friend Overridable Sub OnItemClick(ByVal link As BarItemLink)
            If Not m_enabled Then Return
            Dim e As New ItemClickEventArgs(Me, link)
            RaiseEvent ItemClick(Me, e)
            If Manager IsNot Nothing Then Manager.RaiseItemClick(e)
        End Sub

        Friend Sub UpdateLinks()
            For Each l In LinkList.ToArray()
                If l.UI IsNot Nothing Then ApplyState(l.UI)
                If l.Separator IsNot Nothing Then l.Separator.Available = (m_visibility <> BarItemVisibility.Never)
            Next
        End Sub

        Friend Overridable Sub ApplyState(ByVal ui As ToolStripItem)
            ui.Text = m_caption
            ui.Enabled = m_enabled
            ui.Available = (m_visibility <> BarItemVisibility.Never)
            ui.ToolTipText = m_hint
            Dim img As Image = m_glyph
            If img Is Nothing AndAlso m_imageIndex >= 0 Then
                Dim bm = If(Manager, FindManager())
                If bm IsNot Nothing Then img = bm.GetImage(m_imageIndex)
            End If
            If img IsNot Nothing Then ui.Image = img
            ' Paint style matters here only for a Standard item with an image on a status strip,
            ' which then shows the image alone; menu items keep their default of image and text
            ' for every style, whereas in DevExpress the Caption style shows the caption without
            ' the glyph.
            If img IsNot Nothing AndAlso PaintStyle = BarItemPaintStyle.Standard AndAlso TypeOf ui.Owner Is StatusStrip Then
                ui.DisplayStyle = ToolStripItemDisplayStyle.Image
            End If
        End Sub

        Private Function FindManager() As BarManager
            For Each l In LinkList
                If l.Owner Is Nothing Then Continue For
                If l.Owner.Manager IsNot Nothing Then Return l.Owner.Manager
                If l.Owner.OwnerItem IsNot Nothing AndAlso l.Owner.OwnerItem.Manager IsNot Nothing Then Return l.Owner.OwnerItem.Manager
            Next
            Return Nothing
        End Function

        ''' <summary>Makes the element that shows this item for one link.</summary>
        Friend Overridable Function CreateUI(ByVal link As BarItemLink, ByVal inStatusBar As Boolean, ByVal inDropDown As Boolean) As ToolStripItem
            Dim ui As ToolStripItem
            If inDropDown Then
                ui = New ToolStripMenuItem()
            ElseIf inStatusBar Then
                ui = New ToolStripStatusLabel() With {.IsLink = False}
            Else
                ui = New ToolStripMenuItem()
            End If
            AddHandler ui.Click, Sub(s, e) OnItemClick(link)
            Return ui
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                For Each l In LinkList.ToArray()
                    If l.Owner IsNot Nothing Then l.Owner.Remove(l)
                Next
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
        Public Property ButtonStyle As Object
        ''' <summary>
        ''' Stored only in this stub: nothing draws a pressed state and a click does not toggle it,
        ''' whereas DevExpress shows a check-style button as pressed while Down is True.
        ''' </summary>
        Public Property Down As Boolean
        Public Sub New()
        End Sub
        Public Sub New(ByVal manager As BarManager, ByVal caption As String)
            Me.Caption = caption
            If manager IsNot Nothing Then manager.Items.Add(Me)
        End Sub
    End Class

    Public Class BarStaticItem
        Inherits BarItem
        Public Property LeftIndent As Integer
        Public Property RightIndent As Integer
        Public Sub New()
        End Sub
        Friend Overrides Function CreateUI(ByVal link As BarItemLink, ByVal inStatusBar As Boolean, ByVal inDropDown As Boolean) As ToolStripItem
            Dim ui As ToolStripItem
            If inDropDown Then
                ui = New ToolStripMenuItem()
            ElseIf inStatusBar Then
                ui = New ToolStripStatusLabel()
            Else
                ui = New ToolStripLabel()
            End If
            AddHandler ui.Click, Sub(s, e) OnItemClick(link)
            Return ui
        End Function
    End Class

    ''' <summary>A menu that holds other items.</summary>
    Public Class BarSubItem
        Inherits BarItem

        Private ReadOnly m_links As BarItemLinkCollection
        Private ReadOnly m_info As LinksInfo

        Public Sub New()
            m_links = New BarItemLinkCollection(AddressOf RefreshDropDowns)
            m_links.OwnerItem = Me
            m_info = New LinksInfo(m_links)
        End Sub

        Public ReadOnly Property ItemLinks As BarItemLinkCollection
            Get
                Return m_links
            End Get
        End Property

        Public ReadOnly Property LinksPersistInfo As LinksInfo
            Get
                Return m_info
            End Get
        End Property

        Public Function AddItem(ByVal item As BarItem) As BarItemLink
            Return m_links.Add(item)
        End Function

        Public Sub AddItems(ByVal items As BarItem())
            For Each i In items
                m_links.Add(i)
            Next
        End Sub

        Friend Overrides Function CreateUI(ByVal link As BarItemLink, ByVal inStatusBar As Boolean, ByVal inDropDown As Boolean) As ToolStripItem
            Dim ui As ToolStripDropDownItem
            If inStatusBar AndAlso Not inDropDown Then
                ui = New ToolStripDropDownButton()
            Else
                ui = New ToolStripMenuItem()
            End If
            FillDropDown(ui, inStatusBar)
            ' Popup comes before the menu opens, so handlers can refill it; an empty menu opens on click once filled.
            AddHandler ui.DropDownOpening, Sub(s, e) OnPopup()
            AddHandler ui.Click, Sub(s, e)
                                     If ui.HasDropDownItems Then Return
                                     OnPopup()
                                     If ui.HasDropDownItems Then ui.ShowDropDown()
                                 End Sub
            AddHandler ui.DropDownClosed, Sub(s, e) RaiseEvent CloseUp(Me, EventArgs.Empty)
            Return ui
        End Function

        Public Event Popup As EventHandler
        Public Event CloseUp As EventHandler

        Protected Overridable Sub OnPopup()
            If Not Enabled Then Return
            RaiseEvent Popup(Me, EventArgs.Empty)
        End Sub

        Private Sub FillDropDown(ByVal ui As ToolStripDropDownItem, ByVal inStatusBar As Boolean)
            ui.DropDownItems.Clear()
            BarManager.BuildItems(ui.DropDownItems, m_links, inStatusBar, True)
            ' An empty sub-menu still shows as a menu (and can be enabled/disabled).
        End Sub

        Private Sub RefreshDropDowns()
            For Each l In LinkList.ToArray()
                Dim dd = TryCast(l.UI, ToolStripDropDownItem)
                If dd IsNot Nothing Then FillDropDown(dd, TypeOf dd Is ToolStripDropDownButton)
            Next
        End Sub
    End Class

    Public Class BarDockControl
        Inherits Control
        ''' <summary>
        ''' The dock controls in this stub are empty zero-size placeholders, because strips are
        ''' added straight to the form; DevExpress docks its bars inside these controls.
        ''' </summary>
        Public Sub New()
            Me.Size = New Size(0, 0)
            Me.TabStop = False
            Me.CausesValidation = False
        End Sub
        Public Property Manager As BarManager
    End Class

    Public Class BarDockControls
        Inherits List(Of BarDockControl)
        Public Shadows Sub Add(ByVal c As BarDockControl)
            MyBase.Add(c)
        End Sub
    End Class

    ''' <summary>A toolbar, main menu or status bar. Shown on the manager's form as a MenuStrip (or a StatusStrip when docked at the bottom or set as the status bar).</summary>
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class Bar
        Inherits Component

        Private m_manager As BarManager
        Private m_dock As BarDockStyle = BarDockStyle.Top
        Private m_visible As Boolean = True
        Private ReadOnly m_links As BarItemLinkCollection
        Private ReadOnly m_info As LinksInfo
        Private ReadOnly m_options As New BarOptions()
        Private m_strip As ToolStrip
        Private m_isStatus As Boolean

        Public Property BarName As String = ""
        Public Property Text As String = ""
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property CanDockStyle As Object
        Public Property FloatLocation As Point
        Public Property Offset As Integer

        Public Sub New()
            m_links = New BarItemLinkCollection(AddressOf Rebuild)
            m_info = New LinksInfo(m_links)
        End Sub

        Public Sub New(ByVal manager As BarManager)
            Me.New()
            Me.Manager = manager
        End Sub

        Public Sub New(ByVal manager As BarManager, ByVal name As String)
            Me.New(manager)
            BarName = name
            Text = name
        End Sub

        Public Property Manager As BarManager
            Get
                Return m_manager
            End Get
            Set(ByVal value As BarManager)
                If m_manager Is value Then Return
                If m_manager IsNot Nothing Then m_manager.Bars.Remove(Me)
                m_manager = value
                m_links.Manager = value
                If value IsNot Nothing AndAlso Not value.Bars.Contains(Me) Then value.Bars.Add(Me)
                Rebuild()
            End Set
        End Property

        Public ReadOnly Property OptionsBar As BarOptions
            Get
                Return m_options
            End Get
        End Property

        Public ReadOnly Property ItemLinks As BarItemLinkCollection
            Get
                Return m_links
            End Get
        End Property

        Public ReadOnly Property LinksPersistInfo As LinksInfo
            Get
                Return m_info
            End Get
        End Property

        Public Property DockStyle As BarDockStyle
            Get
                Return m_dock
            End Get
            Set(ByVal value As BarDockStyle)
                If m_dock = value Then Return
                m_dock = value
                Rebuild()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return m_visible
            End Get
            Set(ByVal value As Boolean)
                m_visible = value
                If m_strip IsNot Nothing Then m_strip.Visible = value
            End Set
        End Property

        ''' <summary>True when the bar is shown as a status bar.</summary>
        Public ReadOnly Property IsStatusBar As Boolean
            Get
                Return m_dock = BarDockStyle.Bottom OrElse (m_manager IsNot Nothing AndAlso m_manager.StatusBar Is Me)
            End Get
        End Property

        Public ReadOnly Property IsMainMenu As Boolean
            Get
                Return m_manager IsNot Nothing AndAlso m_manager.MainMenu Is Me
            End Get
        End Property

        ''' <summary>The WinForms strip that shows this bar (Nothing until the manager has a form).</summary>
        Public ReadOnly Property Strip As ToolStrip
            Get
                Return m_strip
            End Get
        End Property

        Public Function AddItem(ByVal item As BarItem) As BarItemLink
            Return m_links.Add(item)
        End Function

        Public Sub AddItems(ByVal items As BarItem())
            For Each i In items
                m_links.Add(i)
            Next
        End Sub

        ''' <summary>Re-creates the strip's items from the links and puts the strip on the manager's form.</summary>
        Friend Sub Rebuild()
            If m_manager Is Nothing OrElse m_manager.Form Is Nothing OrElse m_manager.Initializing Then Return
            Dim host As Control = m_manager.Form
            Dim status = IsStatusBar
            If m_strip IsNot Nothing AndAlso status <> m_isStatus Then
                m_strip.Parent = Nothing
                m_strip.Dispose()
                m_strip = Nothing
            End If
            If m_strip Is Nothing Then
                m_isStatus = status
                If status Then
                    m_strip = New StatusStrip() With {.Dock = System.Windows.Forms.DockStyle.Bottom}
                Else
                    m_strip = New MenuStrip() With {.Dock = System.Windows.Forms.DockStyle.Top}
                End If
                m_strip.Name = If(String.IsNullOrEmpty(BarName), "bar", BarName)
                m_strip.Visible = m_visible
            End If
            Select Case m_dock
                Case BarDockStyle.Left : m_strip.Dock = System.Windows.Forms.DockStyle.Left
                Case BarDockStyle.Right : m_strip.Dock = System.Windows.Forms.DockStyle.Right
                Case BarDockStyle.Bottom : m_strip.Dock = System.Windows.Forms.DockStyle.Bottom
                Case Else : m_strip.Dock = If(status, System.Windows.Forms.DockStyle.Bottom, System.Windows.Forms.DockStyle.Top)
            End Select
            m_strip.SuspendLayout()
            m_strip.Items.Clear()
            BarManager.BuildItems(m_strip.Items, m_links, status, False)
            m_strip.ResumeLayout()
            If m_strip.Parent IsNot host Then
                host.Controls.Add(m_strip)
                m_strip.SendToBack()
            End If
            Dim f = TryCast(host, Form)
            If f IsNot Nothing AndAlso Not status AndAlso TypeOf m_strip Is MenuStrip AndAlso (IsMainMenu OrElse (f.IsMdiContainer AndAlso f.MainMenuStrip Is Nothing)) Then
                f.MainMenuStrip = DirectCast(m_strip, MenuStrip)
            End If
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso m_strip IsNot Nothing Then
                m_strip.Parent = Nothing
                m_strip.Dispose()
                m_strip = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class Bars
        Inherits List(Of Bar)
        Private ReadOnly m_manager As BarManager
        Friend Sub New(ByVal manager As BarManager)
            m_manager = manager
        End Sub
        Public Shadows Sub Add(ByVal bar As Bar)
            If Contains(bar) Then Return
            MyBase.Add(bar)
            bar.Manager = m_manager
        End Sub
        Public Shadows Sub AddRange(ByVal bars As Bar())
            For Each b In bars
                Add(b)
            Next
        End Sub
        Default Public Overloads ReadOnly Property Item(ByVal name As String) As Bar
            Get
                For Each b In Me
                    If b.BarName = name Then Return b
                Next
                Return Nothing
            End Get
        End Property
    End Class

    Public Class BarItems
        Inherits List(Of BarItem)
        Private ReadOnly m_manager As BarManager
        Friend Sub New(ByVal manager As BarManager)
            m_manager = manager
        End Sub
        Public Shadows Sub Add(ByVal item As BarItem)
            If Contains(item) Then Return
            MyBase.Add(item)
            item.Manager = m_manager
            If item.Id < 0 Then item.Id = m_manager.GetNewItemId()
            If item.Id >= m_manager.MaxItemId Then m_manager.MaxItemId = item.Id + 1
        End Sub
        Public Shadows Sub AddRange(ByVal items As BarItem())
            For Each i In items
                Add(i)
            Next
        End Sub
        Default Public Overloads ReadOnly Property Item(ByVal name As String) As BarItem
            Get
                For Each i In Me
                    If i.Name = name Then Return i
                Next
                Return Nothing
            End Get
        End Property
    End Class

    ''' <summary>Owns the bars and items of a form and shows them on it.</summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Private m_form As Control
        Private ReadOnly m_bars As Bars
        Private ReadOnly m_items As BarItems
        Private ReadOnly m_dockControls As New BarDockControls()
        Private m_mainMenu As Bar
        Private m_statusBar As Bar
        Private m_images As Object
        Private m_init As Integer

        Public Event ItemClick As ItemClickEventHandler

        Public Property MaxItemId As Integer
        ''' <summary>
        ''' These customization switches are stored only; this stub offers no customization dialog
        ''' or toolbar pop-up menu, so setting them changes nothing, unlike DevExpress.
        ''' </summary>
        Public Property AllowCustomization As Boolean = True
        Public Property AllowShowToolbarsPopup As Boolean = True
        Public Property AllowQuickCustomization As Boolean = True
        Public Property LargeImages As Object
        Public Property Controller As Object
        Public Property ToolTipController As Object
        Public Property ShowFullMenus As Boolean
        Public Property Categories As New List(Of Object)

        Public Sub New()
            m_bars = New Bars(Me)
            m_items = New BarItems(Me)
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Friend ReadOnly Property Initializing As Boolean
            Get
                Return m_init > 0
            End Get
        End Property

        Public Property Form As Control
            Get
                Return m_form
            End Get
            Set(ByVal value As Control)
                If m_form Is value Then Return
                If m_form IsNot Nothing Then RemoveHandler m_form.HandleCreated, AddressOf FormHandleCreated
                m_form = value
                If m_form IsNot Nothing Then AddHandler m_form.HandleCreated, AddressOf FormHandleCreated
                RebuildAll()
            End Set
        End Property

        Public ReadOnly Property Bars As Bars
            Get
                Return m_bars
            End Get
        End Property

        Public ReadOnly Property Items As BarItems
            Get
                Return m_items
            End Get
        End Property

        Public ReadOnly Property DockControls As BarDockControls
            Get
                Return m_dockControls
            End Get
        End Property

        Public Property MainMenu As Bar
            Get
                Return m_mainMenu
            End Get
            Set(ByVal value As Bar)
                m_mainMenu = value
                If value IsNot Nothing Then m_bars.Add(value)
                RebuildAll()
            End Set
        End Property

        Public Property StatusBar As Bar
            Get
                Return m_statusBar
            End Get
            Set(ByVal value As Bar)
                m_statusBar = value
                If value IsNot Nothing Then m_bars.Add(value)
                RebuildAll()
            End Set
        End Property

        ''' <summary>An ImageCollection (or ImageList) whose images ImageIndex refers to.</summary>
        Public Property Images As Object
            Get
                Return m_images
            End Get
            Set(ByVal value As Object)
                m_images = value
                For Each i In m_items
                    i.UpdateLinks()
                Next
            End Set
        End Property

        Public Function GetNewItemId() As Integer
            Dim id = MaxItemId
            MaxItemId += 1
            Return id
        End Function

        Friend Sub RaiseItemClick(ByVal e As ItemClickEventArgs)
            RaiseEvent ItemClick(Me, e)
        End Sub

        Friend Function GetImage(ByVal index As Integer) As Image
            If m_images Is Nothing OrElse index < 0 Then Return Nothing
            Try
                Dim imgs As Object = m_images
                If TypeOf imgs Is ImageList Then imgs = DirectCast(imgs, ImageList).Images
                If Not TypeOf imgs Is IList AndAlso Not TypeOf imgs Is ImageList.ImageCollection Then imgs = imgs.Images
                If index < imgs.Count Then Return TryCast(imgs(index), Image)
            Catch
            End Try
            Return Nothing
        End Function

        Private Sub FormHandleCreated(ByVal sender As Object, ByVal e As EventArgs)
            ' Controls added to the form after the bars would otherwise dock first; keep the strips at the edges.
            For Each b In m_bars
                If b.Strip IsNot Nothing AndAlso b.Strip.Parent Is m_form Then b.Strip.SendToBack()
            Next
        End Sub

        Friend Sub RebuildAll()
            If m_init > 0 Then Return
            For Each b In m_bars.ToArray()
                b.Rebuild()
            Next
        End Sub

        ''' <summary>Fills a strip's item list with the elements of the links.</summary>
        Friend Shared Sub BuildItems(ByVal target As ToolStripItemCollection, ByVal links As BarItemLinkCollection, ByVal inStatusBar As Boolean, ByVal inDropDown As Boolean)
            For Each l As BarItemLink In links.ToArray()
                l.Separator = Nothing
                If l.BeginGroup AndAlso target.Count > 0 Then
                    l.Separator = New ToolStripSeparator()
                    target.Add(l.Separator)
                End If
                Dim ui = l.Item.CreateUI(l, inStatusBar, inDropDown)
                l.UI = ui
                target.Add(ui)
                l.Item.ApplyState(ui)
                If l.Separator IsNot Nothing Then l.Separator.Available = (l.Item.Visibility <> BarItemVisibility.Never)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_init += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If m_init > 0 Then m_init -= 1
            If m_init = 0 Then
                RebuildAll()
                FormHandleCreated(Me, EventArgs.Empty)
            End If
        End Sub

        Public Sub BeginUpdate()
            m_init += 1
        End Sub

        Public Sub EndUpdate()
            EndInit()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Alerter

    Public Class AlertInfo
        Public Property Caption As String = ""
        Public Property Text As String = ""
        Public Property HotTrackedText As String = ""
        Public Property Image As Image
        Public Property Tag As Object
        Public Sub New(ByVal caption As String, ByVal text As String)
            Me.Caption = caption
            Me.Text = text
        End Sub
    End Class

    Public Class AlertClickEventArgs
        Inherits EventArgs
        Private ReadOnly m_info As AlertInfo
        Private ReadOnly m_form As AlertForm
        Public Sub New(ByVal info As AlertInfo, ByVal form As AlertForm)
            m_info = info
            m_form = form
        End Sub
        Public ReadOnly Property Info As AlertInfo
            Get
                Return m_info
            End Get
        End Property
        Public ReadOnly Property AlertForm As AlertForm
            Get
                Return m_form
            End Get
        End Property
    End Class

    Public Delegate Sub AlertClickEventHandler(ByVal sender As Object, ByVal e As AlertClickEventArgs)

    ''' <summary>A small pop-up window showing one alert.</summary>
    Public Class AlertForm
        Inherits Form

        Private ReadOnly m_info As AlertInfo
        Private ReadOnly m_control As AlertControl
        Private ReadOnly m_timer As Timer

        Friend Sub New(ByVal control As AlertControl, ByVal info As AlertInfo)
            m_control = control
            m_info = info
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            ShowInTaskbar = False
            StartPosition = FormStartPosition.Manual
            MinimizeBox = False
            MaximizeBox = False
            TopMost = True
            Text = info.Caption
            Size = New Size(300, 110)
            BackColor = SystemColors.Info

            Dim pic As PictureBox = Nothing
            If info.Image IsNot Nothing Then
                pic = New PictureBox() With {.Image = info.Image, .SizeMode = PictureBoxSizeMode.Zoom, .Dock = DockStyle.Left, .Width = 48}
            End If
            Dim lblCaption As New Label() With {.Text = info.Caption, .Dock = DockStyle.Top, .AutoSize = False, .Height = 36,
                .Font = New Font(Font, FontStyle.Bold), .Padding = New Padding(6, 6, 6, 0)}
            Dim lblText As New Label() With {.Text = info.Text, .Dock = DockStyle.Fill, .AutoSize = False, .Padding = New Padding(6, 0, 6, 6)}
            Controls.Add(lblText)
            Controls.Add(lblCaption)
            If pic IsNot Nothing Then Controls.Add(pic)
            For Each c As Control In Controls
                AddHandler c.Click, AddressOf AnyClick
            Next
            AddHandler Click, AddressOf AnyClick

            m_timer = New Timer() With {.Interval = Math.Max(1, control.AutoFormDelay)}
            AddHandler m_timer.Tick, Sub(s, e)
                                         m_timer.Stop()
                                         Close()
                                     End Sub
        End Sub

        Public ReadOnly Property Info As AlertInfo
            Get
                Return m_info
            End Get
        End Property

        Public ReadOnly Property AlertControl As AlertControl
            Get
                Return m_control
            End Get
        End Property

        Private Sub AnyClick(ByVal sender As Object, ByVal e As EventArgs)
            m_control.RaiseAlertClick(New AlertClickEventArgs(m_info, Me))
        End Sub

        Protected Overrides ReadOnly Property ShowWithoutActivation As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Sub OnShown(ByVal e As EventArgs)
            MyBase.OnShown(e)
            m_timer.Start()
        End Sub

        Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
            m_timer.Stop()
            m_control.FormClosedInternal(Me)
            MyBase.OnFormClosed(e)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then m_timer.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>Shows alert pop-ups near the lower-right corner of the owner form and keeps the open ones in AlertFormList.</summary>
    Public Class AlertControl
        Inherits Component

        Private ReadOnly m_forms As New List(Of AlertForm)

        Public Event AlertClick As AlertClickEventHandler

        ''' <summary>Milliseconds a pop-up stays before it closes by itself.</summary>
        Public Property AutoFormDelay As Integer = 7000
        ''' <summary>
        ''' Both flags are stored only in this stub: the pop-up has no pin button, and the window's
        ''' own close box always shows, so ShowCloseButton False does not hide it. In DevExpress
        ''' these flags show or hide the alert's pin and close buttons.
        ''' </summary>
        Public Property ShowPinButton As Boolean = True
        Public Property ShowCloseButton As Boolean = True
        Public Property AllowHotTrack As Boolean = True
        ''' <summary>
        ''' Stored only in this stub, where the pop-up appears at once; DevExpress uses these
        ''' settings to animate the alert window as it is shown.
        ''' </summary>
        Public Property FormShowingEffect As Object
        Public Property FormDisplaySpeed As Object
        Public Property FormMaxCount As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property AlertFormList As List(Of AlertForm)
            Get
                Return m_forms
            End Get
        End Property

        Public Sub Show(ByVal owner As Form, ByVal caption As String, ByVal text As String)
            Show(owner, caption, text, String.Empty, Nothing, Nothing)
        End Sub

        Public Sub Show(ByVal owner As Form, ByVal caption As String, ByVal text As String, ByVal image As Image)
            Show(owner, caption, text, String.Empty, image, Nothing)
        End Sub

        Public Sub Show(ByVal owner As Form, ByVal caption As String, ByVal text As String, ByVal hotTrackedText As String, ByVal image As Image)
            Show(owner, caption, text, hotTrackedText, image, Nothing)
        End Sub

        Public Sub Show(ByVal owner As Form, ByVal caption As String, ByVal text As String, ByVal hotTrackedText As String, ByVal image As Image, ByVal tag As Object)
            Dim info As New AlertInfo(If(caption, ""), If(text, "")) With {.HotTrackedText = If(hotTrackedText, ""), .Image = image, .Tag = tag}
            Show(owner, info)
        End Sub

        Public Sub Show(ByVal owner As Form, ByVal info As AlertInfo)
            If FormMaxCount > 0 AndAlso m_forms.Count >= FormMaxCount Then m_forms(0).Close()
            Dim f As New AlertForm(Me, info)
            ' Stack the pop-ups upwards from the owner's lower-right corner (or the screen's).
            Dim area As Rectangle
            If owner IsNot Nothing AndAlso owner.Visible AndAlso owner.WindowState <> FormWindowState.Minimized Then
                area = owner.Bounds
            Else
                area = Screen.PrimaryScreen.WorkingArea
            End If
            Dim y = area.Bottom - f.Height - 8 - m_forms.Count * (f.Height + 4)
            f.Location = New Point(Math.Max(area.Left, area.Right - f.Width - 8), Math.Max(area.Top, y))
            m_forms.Add(f)
            If owner IsNot Nothing AndAlso Not owner.IsDisposed AndAlso owner.Visible Then
                f.Show(owner)
            Else
                f.Show()
            End If
        End Sub

        Friend Sub RaiseAlertClick(ByVal e As AlertClickEventArgs)
            RaiseEvent AlertClick(Me, e)
        End Sub

        Friend Sub FormClosedInternal(ByVal f As AlertForm)
            m_forms.Remove(f)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                For Each f In m_forms.ToArray()
                    f.Close()
                Next
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
