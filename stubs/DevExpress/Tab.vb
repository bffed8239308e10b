' Stand-in for DevExpress.XtraTab (tab control and tab pages with PageVisible), built on the WinForms TabControl.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraTab

    Public Class TabPageChangedEventArgs
        Inherits EventArgs
        Private ReadOnly m_prev As XtraTabPage
        Private ReadOnly m_page As XtraTabPage
        Public Sub New(ByVal prevPage As XtraTabPage, ByVal page As XtraTabPage)
            m_prev = prevPage
            m_page = page
        End Sub
        Public ReadOnly Property Page As XtraTabPage
            Get
                Return m_page
            End Get
        End Property
        Public ReadOnly Property PrevPage As XtraTabPage
            Get
                Return m_prev
            End Get
        End Property
    End Class

    Public Delegate Sub TabPageChangedEventHandler(ByVal sender As Object, ByVal e As TabPageChangedEventArgs)

    ''' <summary>A tab page; PageVisible = False takes it off the strip, True puts it back in its place.</summary>
    Public Class XtraTabPage
        Inherits TabPage

        Private m_pageVisible As Boolean = True
        Friend TabControlOwner As XtraTabControl

        Public Sub New()
        End Sub

        Public Sub New(ByVal text As String)
            MyBase.New(text)
        End Sub

        Public Property PageVisible As Boolean
            Get
                Return m_pageVisible
            End Get
            Set(ByVal value As Boolean)
                If m_pageVisible = value Then Return
                m_pageVisible = value
                If TabControlOwner IsNot Nothing Then TabControlOwner.SyncPages()
            End Set
        End Property

        ''' <summary>
        ''' PageEnabled only sets TabPage.Enabled, which disables the page's controls but still lets
        ''' the tab be selected, whereas DevExpress greys the tab header out and blocks selecting
        ''' it.
        ''' </summary>
        Public Property PageEnabled As Boolean
            Get
                Return Enabled
            End Get
            Set(ByVal value As Boolean)
                Enabled = value
            End Set
        End Property

        ''' <summary>
        ''' Image and Tooltip are only stored in this stub and are never drawn or shown, unlike
        ''' DevExpress, which paints the image and shows the tooltip on the tab header.
        ''' </summary>
        Public Property Image As System.Drawing.Image
        Public Property Tooltip As String
        Public Property ShowCloseButton As Object

        Public ReadOnly Property TabControl As XtraTabControl
            Get
                Return TabControlOwner
            End Get
        End Property
    End Class

    ''' <summary>All pages of an XtraTabControl, visible or not, in order.</summary>
    Public Class XtraTabPageCollection
        Implements IEnumerable

        Private ReadOnly m_owner As XtraTabControl
        Private ReadOnly m_list As New List(Of XtraTabPage)

        Friend Sub New(ByVal owner As XtraTabControl)
            m_owner = owner
        End Sub

        Public Sub Add(ByVal page As XtraTabPage)
            Insert(m_list.Count, page)
        End Sub

        Public Function Add(ByVal text As String) As XtraTabPage
            Dim p As New XtraTabPage(text)
            Add(p)
            Return p
        End Function

        Public Sub AddRange(ByVal pages As XtraTabPage())
            For Each p In pages
                If Not m_list.Contains(p) Then
                    m_list.Add(p)
                    p.TabControlOwner = m_owner
                End If
            Next
            m_owner.SyncPages()
        End Sub

        Public Sub Insert(ByVal index As Integer, ByVal page As XtraTabPage)
            If page Is Nothing OrElse m_list.Contains(page) Then Return
            m_list.Insert(Math.Max(0, Math.Min(index, m_list.Count)), page)
            page.TabControlOwner = m_owner
            m_owner.SyncPages()
        End Sub

        Public Sub Remove(ByVal page As XtraTabPage)
            If Not m_list.Remove(page) Then Return
            page.TabControlOwner = Nothing
            m_owner.SyncPages()
        End Sub

        Public Sub Clear()
            For Each p In m_list
                p.TabControlOwner = Nothing
            Next
            m_list.Clear()
            m_owner.SyncPages()
        End Sub

        Public Function Contains(ByVal page As XtraTabPage) As Boolean
            Return m_list.Contains(page)
        End Function

        Public Function IndexOf(ByVal page As XtraTabPage) As Integer
            Return m_list.IndexOf(page)
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return m_list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As XtraTabPage
            Get
                Return m_list(index)
            End Get
        End Property

        Friend Function ToArray() As XtraTabPage()
            Return m_list.ToArray()
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_list.ToArray().GetEnumerator()
        End Function
    End Class

    ''' <summary>Tab control whose TabPages holds every page; only pages with PageVisible are on the strip.</summary>
    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Private ReadOnly m_pages As XtraTabPageCollection
        Private m_prev As XtraTabPage
        Private m_syncing As Boolean
        Private m_pending As XtraTabPage
        Private m_init As Integer

        Public Event SelectedPageChanged As TabPageChangedEventHandler

        ''' <summary>
        ''' These header and border settings are only stored, as Object or String values that the
        ''' control never reads, while DevExpress uses them to place, orient and paint the tab
        ''' headers and to show close buttons.
        ''' </summary>
        Public Property HeaderLocation As Object
        Public Property HeaderOrientation As Object
        Public Property ClosePageButtonShowMode As Object
        Public Property PaintStyleName As String
        Public Property BorderStyle As Object
        Public Property BorderStylePage As Object

        Public Sub New()
            m_pages = New XtraTabPageCollection(Me)
        End Sub

        Public Shadows ReadOnly Property TabPages As XtraTabPageCollection
            Get
                Return m_pages
            End Get
        End Property

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(ByVal value As XtraTabPage)
                If value Is Nothing Then Return
                If Not MyBase.TabPages.Contains(value) Then
                    ' Designers select a page before adding the pages: select it once it is on the strip.
                    m_pending = value
                    Return
                End If
                m_pending = Nothing
                SelectedTab = value
            End Set
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Dim p = SelectedTabPage
                Return If(p Is Nothing, -1, m_pages.IndexOf(p))
            End Get
            Set(ByVal value As Integer)
                If value >= 0 AndAlso value < m_pages.Count Then SelectedTabPage = m_pages(value)
            End Set
        End Property

        ''' <summary>Puts the visible pages on the strip in collection order; the selection stays where it can.</summary>
        Friend Sub SyncPages()
            If m_syncing Then Return
            m_syncing = True
            Dim before = SelectedTabPage
            Try
                Dim wanted As New List(Of TabPage)
                For Each p In m_pages.ToArray()
                    If p.PageVisible Then wanted.Add(p)
                Next
                ' remove pages no longer wanted
                For i = MyBase.TabPages.Count - 1 To 0 Step -1
                    If Not wanted.Contains(MyBase.TabPages(i)) Then MyBase.TabPages.RemoveAt(i)
                Next
                ' insert missing pages at their place
                For i = 0 To wanted.Count - 1
                    Dim p = wanted(i)
                    Dim cur = MyBase.TabPages.IndexOf(p)
                    If cur = i Then Continue For
                    If cur >= 0 Then MyBase.TabPages.RemoveAt(cur)
                    If i >= MyBase.TabPages.Count Then
                        MyBase.TabPages.Add(p)
                    Else
                        MyBase.TabPages.Insert(i, p)
                    End If
                Next
                If m_pending IsNot Nothing AndAlso MyBase.TabPages.Contains(m_pending) Then
                    before = m_pending
                    m_pending = Nothing
                End If
                If before IsNot Nothing AndAlso MyBase.TabPages.Contains(before) AndAlso SelectedTab IsNot before Then
                    SelectedTab = before
                End If
            Finally
                m_syncing = False
            End Try
            CheckSelectionChanged()
        End Sub

        Private Sub CheckSelectionChanged()
            Dim cur = SelectedTabPage
            If cur Is m_prev Then Return
            ' No change events while the designer code sets the control up.
            If m_init > 0 Then Return
            Dim prev = m_prev
            m_prev = cur
            OnSelectedPageChanged(New TabPageChangedEventArgs(prev, cur))
        End Sub

        Protected Overridable Sub OnSelectedPageChanged(ByVal e As TabPageChangedEventArgs)
            RaiseEvent SelectedPageChanged(Me, e)
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If Not m_syncing Then CheckSelectionChanged()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_init += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If m_init > 0 Then m_init -= 1
            If m_init = 0 Then m_prev = SelectedTabPage
        End Sub
    End Class

End Namespace
