' Stand-in for DevExpress.XtraEditors of the DevExpress WinForms suite: XtraForm, XtraMessageBox and the editors/controls, as real WinForms controls.
Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Registrator

Namespace DevExpress.XtraEditors

    Public Enum ImageLocation
        [Default] = 0
        TopCenter = 1
        TopLeft = 2
        TopRight = 3
        MiddleCenter = 4
        MiddleLeft = 5
        MiddleRight = 6
        BottomCenter = 7
        BottomLeft = 8
        BottomRight = 9
    End Enum

    Public Enum LabelAutoSizeMode
        [Default] = 0
        None = 1
        Horizontal = 2
        Vertical = 3
    End Enum

    ''' <summary>A plain WinForms form.</summary>
    Public Class XtraForm
        Inherits Form

        ' A modal dialog that disposes itself from its own button is closed first, so that the
        ' windows the modal loop disabled are enabled again (Mono skips that for a disposed dialog).
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso Modal AndAlso Visible Then Close()
            MyBase.Dispose(disposing)
        End Sub

        ' An MDI child that takes the focus becomes the active child, as on Windows (Mono leaves the
        ' other child active, and neither gets Activated/Deactivate).
        Protected Overrides Sub WndProc(ByRef m As Message)
            If m.Msg = &H7 AndAlso IsMdiChild AndAlso MdiParent.ActiveMdiChild IsNot Me Then Activate() ' WM_SETFOCUS
            MyBase.WndProc(m)
        End Sub
    End Class

    Public Class XtraUserControl
        Inherits UserControl
    End Class

#Region "XtraMessageBox"

    ''' <summary>A modal message box. Every text shown is recorded in Shown; while Answers holds answers,
    ''' Show takes the next one instead of showing anything (for unattended runs).</summary>
    Public NotInheritable Class XtraMessageBox
        Private Sub New()
        End Sub

        Public Shared ReadOnly Shown As New List(Of String)
        Public Shared ReadOnly Answers As New Queue(Of DialogResult)

        ''' <summary>
        ''' Texts are recorded even when a queued answer is returned instead of a dialog; the real
        ''' XtraMessageBox has neither the Shown list nor the Answers queue and always displays its
        ''' own skinned dialog.
        ''' </summary>
        Private Shared Function DoShow(ByVal owner As IWin32Window, ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons,
                                       ByVal icon As MessageBoxIcon, ByVal defaultButton As MessageBoxDefaultButton) As DialogResult
            SyncLock Shown
                Shown.Add(text)
            End SyncLock
            SyncLock Answers
                If Answers.Count > 0 Then Return Answers.Dequeue()
            End SyncLock
            If owner Is Nothing Then Return MessageBox.Show(text, caption, buttons, icon, defaultButton)
            Return MessageBox.Show(owner, text, caption, buttons, icon, defaultButton)
        End Function

        Public Shared Function Show(ByVal text As String) As DialogResult
            Return DoShow(Nothing, text, "", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        End Function

        Public Shared Function Show(ByVal text As String, ByVal caption As String) As DialogResult
            Return DoShow(Nothing, text, caption, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        End Function

        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons) As DialogResult
            Return DoShow(Nothing, text, caption, buttons, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        End Function

        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            Return DoShow(Nothing, text, caption, buttons, icon, MessageBoxDefaultButton.Button1)
        End Function

        Public Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon, ByVal defaultButton As MessageBoxDefaultButton) As DialogResult
            Return DoShow(Nothing, text, caption, buttons, icon, defaultButton)
        End Function

        Public Shared Function Show(ByVal owner As IWin32Window, ByVal text As String) As DialogResult
            Return DoShow(owner, text, "", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        End Function

        Public Shared Function Show(ByVal owner As IWin32Window, ByVal text As String, ByVal caption As String) As DialogResult
            Return DoShow(owner, text, caption, MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        End Function

        Public Shared Function Show(ByVal owner As IWin32Window, ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons) As DialogResult
            Return DoShow(owner, text, caption, buttons, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        End Function

        Public Shared Function Show(ByVal owner As IWin32Window, ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
            Return DoShow(owner, text, caption, buttons, icon, MessageBoxDefaultButton.Button1)
        End Function

        Public Shared Function Show(ByVal owner As IWin32Window, ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon, ByVal defaultButton As MessageBoxDefaultButton) As DialogResult
            Return DoShow(owner, text, caption, buttons, icon, defaultButton)
        End Function
    End Class

#End Region

#Region "Simple controls"

    ''' <summary>A push button (a WinForms Button) that also takes an ImageCollection as image list.</summary>
    Public Class SimpleButton
        Inherits Button

        Private fImageList As Object
        Private fImageIndex As Integer = -1
        Private fImageLocation As ImageLocation = ImageLocation.Default
        Private fToolTip As String = ""
        Private Shared ReadOnly fTips As New ToolTip()

        Public Sub New()
            UseVisualStyleBackColor = True
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject

        ''' <summary>An ImageCollection or an ImageList.</summary>
        Public Shadows Property ImageList As Object
            Get
                Return fImageList
            End Get
            Set(value As Object)
                fImageList = value
                If TypeOf value Is ImageList Then
                    MyBase.ImageList = CType(value, ImageList)
                ElseIf TypeOf value Is ImageCollection Then
                    MyBase.ImageList = CType(value, ImageCollection).ToImageList()
                Else
                    MyBase.ImageList = Nothing
                End If
                ApplyImageIndex()
            End Set
        End Property

        Public Shadows Property ImageIndex As Integer
            Get
                Return fImageIndex
            End Get
            Set(value As Integer)
                fImageIndex = value
                ApplyImageIndex()
            End Set
        End Property

        Private Sub ApplyImageIndex()
            Dim il As ImageList = MyBase.ImageList
            If il IsNot Nothing AndAlso fImageIndex >= 0 AndAlso fImageIndex < il.Images.Count Then
                MyBase.ImageIndex = fImageIndex
            ElseIf il IsNot Nothing Then
                MyBase.ImageIndex = -1
            End If
        End Sub

        Public Property ImageLocation As ImageLocation
            Get
                Return fImageLocation
            End Get
            Set(value As ImageLocation)
                fImageLocation = value
                Select Case value
                    Case ImageLocation.MiddleCenter : ImageAlign = ContentAlignment.MiddleCenter
                    Case ImageLocation.MiddleLeft : ImageAlign = ContentAlignment.MiddleLeft : TextImageRelation = TextImageRelation.ImageBeforeText
                    Case ImageLocation.MiddleRight : ImageAlign = ContentAlignment.MiddleRight : TextImageRelation = TextImageRelation.TextBeforeImage
                    Case ImageLocation.TopCenter : ImageAlign = ContentAlignment.TopCenter : TextImageRelation = TextImageRelation.ImageAboveText
                    Case ImageLocation.BottomCenter : ImageAlign = ContentAlignment.BottomCenter : TextImageRelation = TextImageRelation.TextAboveImage
                End Select
            End Set
        End Property

        Public Property ToolTip As String
            Get
                Return fToolTip
            End Get
            Set(value As String)
                fToolTip = IIf(value Is Nothing, "", value)
                fTips.SetToolTip(Me, fToolTip)
            End Set
        End Property

        ''' <summary>
        ''' ToolTipTitle and ToolTipIconType are only stored here, so the tooltip shows the ToolTip
        ''' text alone, while DevExpress adds the title and the icon to the hint.
        ''' </summary>
        Public Property ToolTipTitle As String = ""
        Public Property ToolTipIconType As ToolTipIconType
        Public Property ButtonStyle As BorderStyles
        ''' <summary>
        ''' AllowFocus is only stored in this stub, so the button still takes the focus when clicked
        ''' or tabbed to, whereas in DevExpress a False value keeps the button from receiving focus.
        ''' </summary>
        Public Property AllowFocus As Boolean = True
        Public Property LookAndFeel As Object
    End Class

    ''' <summary>A text label (a WinForms Label) with an Appearance.</summary>
    Public Class LabelControl
        Inherits Label

        Private ReadOnly fAppearance As New AppearanceObject
        Private fAutoSizeMode As LabelAutoSizeMode = LabelAutoSizeMode.Default

        Public Sub New()
            AutoSize = True
            AddHandler fAppearance.Changed, AddressOf Appearance_Changed
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return fAppearance
            End Get
        End Property

        Private Sub Appearance_Changed(ByVal sender As Object, ByVal e As EventArgs)
            If fAppearance.Font IsNot Nothing Then Font = fAppearance.Font
            If Not fAppearance.ForeColor.IsEmpty Then ForeColor = fAppearance.ForeColor
            If Not fAppearance.BackColor.IsEmpty Then BackColor = fAppearance.BackColor
            Select Case fAppearance.TextOptions.HAlignment
                Case HorzAlignment.Center : TextAlign = ContentAlignment.MiddleCenter
                Case HorzAlignment.Far : TextAlign = ContentAlignment.MiddleRight
                Case HorzAlignment.Near : TextAlign = ContentAlignment.MiddleLeft
            End Select
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Appearance_Changed(Me, EventArgs.Empty)
        End Sub

        Public Shadows Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return fAutoSizeMode
            End Get
            Set(value As LabelAutoSizeMode)
                fAutoSizeMode = value
                AutoSize = (value = LabelAutoSizeMode.Default OrElse value = LabelAutoSizeMode.Horizontal)
            End Set
        End Property

        ''' <summary>
        ''' LineVisible and ShowLineShadow are only stored here and no line is drawn beside the
        ''' text, while the DevExpress label can draw a horizontal line next to its caption.
        ''' </summary>
        Public Property LineVisible As Boolean
        Public Property ShowLineShadow As Boolean
        ''' <summary>
        ''' AllowHtmlString is only stored, so any formatting tags in the text show up as plain
        ''' characters, whereas DevExpress renders them as HTML-style formatting when it is True.
        ''' </summary>
        Public Property AllowHtmlString As Boolean
    End Class

    ''' <summary>A captioned frame (a WinForms GroupBox); ShowCaption False hides the caption.</summary>
    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize

        Private fCaption As String = ""
        Private fShowCaption As Boolean = True

        Public Property ShowCaption As Boolean
            Get
                Return fShowCaption
            End Get
            Set(value As Boolean)
                fShowCaption = value
                MyBase.Text = IIf(value, fCaption, "")
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return fCaption
            End Get
            Set(value As String)
                fCaption = IIf(value Is Nothing, "", value)
                MyBase.Text = IIf(fShowCaption, fCaption, "")
            End Set
        End Property

        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        Public Property BorderStyle As BorderStyles
        Public Property CaptionLocation As Object

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Public Shadows Property BorderStyle As BorderStyles

        Public ReadOnly Property Appearance As New AppearanceObject

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>One side of a SplitContainerControl.</summary>
    Public Class SplitGroupPanel
        Inherits Panel
        Public Property ShowCaption As Boolean
    End Class

    Public Enum SplitFixedPanel
        None = 0
        Panel1 = 1
        Panel2 = 2
    End Enum

    Public Enum SplitPanelVisibility
        Both = 0
        Panel1 = 1
        Panel2 = 2
    End Enum

    ''' <summary>Two panels divided by a movable splitter; Horizontal (default) puts them side by side,
    ''' SplitterPosition is the size of Panel1.</summary>
    Public Class SplitContainerControl
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly fPanel1 As New SplitGroupPanel
        Private ReadOnly fPanel2 As New SplitGroupPanel
        Private ReadOnly fSplitter As New Splitter
        Private fHorizontal As Boolean = True
        Private fPosition As Integer = 100

        Public Sub New()
            fPanel2.Dock = DockStyle.Fill
            fSplitter.Dock = DockStyle.Left
            fPanel1.Dock = DockStyle.Left
            fPanel1.Width = fPosition
            Controls.Add(fPanel2)
            Controls.Add(fSplitter)
            Controls.Add(fPanel1)
            AddHandler fSplitter.SplitterMoved, AddressOf Splitter_Moved
        End Sub

        Private Sub Splitter_Moved(ByVal sender As Object, ByVal e As SplitterEventArgs)
            fPosition = IIf(fHorizontal, fPanel1.Width, fPanel1.Height)
        End Sub

        Public ReadOnly Property Panel1 As SplitGroupPanel
            Get
                Return fPanel1
            End Get
        End Property

        Public ReadOnly Property Panel2 As SplitGroupPanel
            Get
                Return fPanel2
            End Get
        End Property

        Public Property Horizontal As Boolean
            Get
                Return fHorizontal
            End Get
            Set(value As Boolean)
                fHorizontal = value
                fSplitter.Dock = IIf(value, DockStyle.Left, DockStyle.Top)
                fPanel1.Dock = IIf(value, DockStyle.Left, DockStyle.Top)
                ApplyPosition()
            End Set
        End Property

        Public Property SplitterPosition As Integer
            Get
                Return fPosition
            End Get
            Set(value As Integer)
                fPosition = Math.Max(0, value)
                ApplyPosition()
            End Set
        End Property

        Private Sub ApplyPosition()
            Dim total As Integer = IIf(fHorizontal, Width, Height) - fSplitter.Width
            Dim p As Integer = fPosition
            If total > 0 AndAlso p > total Then p = total
            If fHorizontal Then fPanel1.Width = p Else fPanel1.Height = p
        End Sub

        Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
            MyBase.OnSizeChanged(e)
            ApplyPosition()
        End Sub

        ''' <summary>
        ''' FixedPanel, PanelVisibility and IsSplitterFixed are only stored here. Both panels always
        ''' stay visible, the splitter can always be dragged, and on resize Panel1 keeps
        ''' SplitterPosition whatever FixedPanel says, unlike the DevExpress control, which hides a
        ''' panel, locks the splitter and keeps the fixed panel's size as these settings ask.
        ''' </summary>
        Public Property FixedPanel As SplitFixedPanel
        Public Property PanelVisibility As SplitPanelVisibility
        Public Property ShowCaption As Boolean
        Public Property IsSplitterFixed As Boolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A WinForms ListBox.</summary>
    Public Class ListBoxControl
        Inherits ListBox
        Implements ISupportInitialize

        Public ReadOnly Property ItemCount As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public Function GetItemValue(ByVal index As Integer) As Object
            If DataSource Is Nothing Then Return Items(index)
            Return FilterItemOnProperty(Items(index), ValueMember)
        End Function

        Public Overloads Function GetItemText(ByVal index As Integer) As String
            Return MyBase.GetItemText(Items(index))
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A list of check boxes (a WinForms CheckedListBox) whose Items hold value, description and
    ''' CheckState; ItemCheck is raised after the state of an item changed.</summary>
    Public Class CheckedListBoxControl
        Inherits CheckedListBox
        Implements ISupportInitialize

        Private ReadOnly fItems As New CheckedListBoxItemCollection
        Private fSync As Boolean

        Public Shadows Event ItemCheck As DevExpress.XtraEditors.Controls.ItemCheckEventHandler

        Public Sub New()
            AddHandler fItems.CollectionChanged, AddressOf Items_Changed
            AddHandler fItems.ItemCheckStateChanged, AddressOf Item_StateChanged
        End Sub

        Public Shadows ReadOnly Property Items As CheckedListBoxItemCollection
            Get
                Return fItems
            End Get
        End Property

        Public ReadOnly Property ItemCount As Integer
            Get
                Return fItems.Count
            End Get
        End Property

        Private Sub Items_Changed(ByVal sender As Object, ByVal e As EventArgs)
            fSync = True
            Try
                MyBase.Items.Clear()
                For Each it In fItems
                    MyBase.Items.Add(it.ToString(), it.CheckState)
                Next
            Finally
                fSync = False
            End Try
        End Sub

        Private Sub Item_StateChanged(ByVal item As CheckedListBoxItem)
            If fSync Then Exit Sub
            Dim i As Integer = fItems.IndexOf(item)
            If i < 0 OrElse i >= MyBase.Items.Count Then Exit Sub
            fSync = True
            Try
                MyBase.SetItemCheckState(i, item.CheckState)
            Finally
                fSync = False
            End Try
        End Sub

        Protected Overrides Sub OnItemCheck(ByVal ice As System.Windows.Forms.ItemCheckEventArgs)
            MyBase.OnItemCheck(ice)
            If fSync Then Exit Sub
            If ice.Index < 0 OrElse ice.Index >= fItems.Count Then Exit Sub
            fSync = True
            Try
                fItems(ice.Index).CheckState = ice.NewValue
            Finally
                fSync = False
            End Try
            RaiseEvent ItemCheck(Me, New DevExpress.XtraEditors.Controls.ItemCheckEventArgs(ice.Index, ice.NewValue))
        End Sub

        Public Shadows Function GetItemChecked(ByVal index As Integer) As Boolean
            Return fItems(index).CheckState = CheckState.Checked
        End Function

        Public Shadows Function GetItemCheckState(ByVal index As Integer) As CheckState
            Return fItems(index).CheckState
        End Function

        Public Shadows Sub SetItemChecked(ByVal index As Integer, ByVal value As Boolean)
            fItems(index).CheckState = IIf(value, CheckState.Checked, CheckState.Unchecked)
        End Sub

        Public Shadows Sub SetItemCheckState(ByVal index As Integer, ByVal value As CheckState)
            fItems(index).CheckState = value
        End Sub

        Public Function GetItemValue(ByVal index As Integer) As Object
            Return fItems(index).Value
        End Function

        Public Overloads Function GetItemText(ByVal index As Integer) As String
            Return fItems(index).ToString()
        End Function

        Public Sub CheckAll()
            For Each it In fItems.ToArray()
                If it.Enabled Then it.CheckState = CheckState.Checked
            Next
        End Sub

        Public Sub UnCheckAll()
            For Each it In fItems.ToArray()
                If it.Enabled Then it.CheckState = CheckState.Unchecked
            Next
        End Sub

        Public ReadOnly Property CheckedItemsCount As Integer
            Get
                Return fItems.Where(Function(it) it.CheckState = CheckState.Checked).Count()
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

#End Region

#Region "Editors"

    ''' <summary>Base of all editors: a Control holding an EditValue and its settings (Properties).</summary>
    <ToolboxItem(False)>
    Public Class BaseEdit
        Inherits Control

        Private ReadOnly fProperties As RepositoryItem
        Friend fOwnerItem As RepositoryItem
        Private fEditValue As Object
        Private fToolTip As String = ""
        Private Shared ReadOnly fTips As New ToolTip()

        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler

        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            fProperties = CreateRepositoryItem()
            fProperties.fOwnerEdit = Me
        End Sub

        ''' <summary>The settings object of the kind registered under EditorTypeName (or under this control's type).</summary>
        Protected Overridable Function CreateRepositoryItem() As RepositoryItem
            Dim reg As EditorClassInfoCollection = EditorRegistrationInfo.Default.Editors
            Dim ci As EditorClassInfo = reg(EditorTypeName)
            If ci Is Nothing OrElse ci.PropertiesType Is Nothing Then
                Dim t As Type = Me.GetType()
                Do While ci Is Nothing AndAlso t IsNot Nothing AndAlso t IsNot GetType(BaseEdit)
                    For Each c In reg
                        If c.EditorType Is t AndAlso c.PropertiesType IsNot Nothing Then ci = c : Exit For
                    Next
                    t = t.BaseType
                Loop
            End If
            If ci IsNot Nothing Then Return ci.CreateRepositoryItem()
            Return New RepositoryItem()
        End Function

        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(100, 20)
            End Get
        End Property

        Public Overridable ReadOnly Property EditorTypeName As String
            Get
                Return "BaseEdit"
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RepositoryItem
            Get
                Return fProperties
            End Get
        End Property

        ''' <summary>The repository item this editor was created from (CreateEditor), whose events it raises.</summary>
        Public ReadOnly Property OwnerItem As RepositoryItem
            Get
                Return fOwnerItem
            End Get
        End Property

        ''' <summary>The item whose events are raised: the one it was created from, else its own Properties.</summary>
        Protected ReadOnly Property EventItem As RepositoryItem
            Get
                Return IIf(fOwnerItem IsNot Nothing, fOwnerItem, fProperties)
            End Get
        End Property

        ''' <summary>The edited value. Setting a different value updates the text and raises EditValueChanged.</summary>
        Public Overridable Property EditValue As Object
            Get
                Return fEditValue
            End Get
            Set(value As Object)
                SetEditValue(value, True)
            End Set
        End Property

        ''' <summary>The stored value, read without side effects.</summary>
        Protected ReadOnly Property CurrentValue As Object
            Get
                Return fEditValue
            End Get
        End Property

        ''' <summary>Turns an assigned value into the form this editor stores (e.g. Decimal for a SpinEdit).</summary>
        Protected Overridable Function ConvertEditValue(ByVal value As Object) As Object
            Return value
        End Function

        Protected Friend Sub SetEditValue(ByVal value As Object, ByVal updateDisplay As Boolean)
            value = ConvertEditValue(value)
            If SameValue(fEditValue, value) Then
                If updateDisplay Then Me.UpdateDisplay()
                Exit Sub
            End If
            If fProperties.IsLoading Then
                ' designer initialization (between BeginInit and EndInit): no events
                fEditValue = value
                If updateDisplay Then Me.UpdateDisplay()
                Exit Sub
            End If
            Dim ce As New ChangingEventArgs(fEditValue, value)
            RaiseEvent EditValueChanging(Me, ce)
            EventItem.RaiseEditValueChanging(Me, ce)
            If ce.Cancel Then
                Me.UpdateDisplay()
                Exit Sub
            End If
            fEditValue = ce.NewValue
            If updateDisplay Then Me.UpdateDisplay()
            OnEditValueChanged(EventArgs.Empty)
        End Sub

        Friend Shared Function SameValue(ByVal a As Object, ByVal b As Object) As Boolean
            If a Is Nothing Then Return b Is Nothing
            If b Is Nothing Then Return False
            If a.GetType() IsNot b.GetType() Then Return False
            Return Object.Equals(a, b)
        End Function

        Protected Overridable Sub OnEditValueChanged(ByVal e As EventArgs)
            RaiseEvent EditValueChanged(Me, e)
            EventItem.RaiseEditValueChanged(Me, e)
        End Sub

        ''' <summary>Shows the current EditValue in the control.</summary>
        Protected Friend Overridable Sub UpdateDisplay()
        End Sub

        ''' <summary>Called when a setting in Properties changed.</summary>
        Protected Friend Overridable Sub OnPropertiesChanged()
            ApplyAppearance()
        End Sub

        Protected Overridable Sub ApplyAppearance()
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            OnPropertiesChanged()
        End Sub

        Public Overridable ReadOnly Property IsEditorActive As Boolean
            Get
                Return ContainsFocus
            End Get
        End Property

        Public Property MenuManager As Object
        Public Property EnterMoveNextControl As Boolean
        Public Property ToolTipTitle As String = ""
        Public Property ToolTipIconType As ToolTipIconType
        ''' <summary>
        ''' ErrorText is only stored in this stub and no error icon or hint appears next to the
        ''' editor, whereas DevExpress shows an error icon with this text as its tooltip when it is
        ''' not empty.
        ''' </summary>
        Public Property ErrorText As String = ""
        ''' <summary>
        ''' IsModified is never set by this stub's editing code, so it stays False after the user
        ''' types unless the program sets it, while DevExpress sets it to True once the user changes
        ''' the value.
        ''' </summary>
        Public Property IsModified As Boolean
        Public Property InplaceType As Object
        Public Property LookAndFeel As Object
        Public Property SuperTip As Object

        Public Property ToolTip As String
            Get
                Return fToolTip
            End Get
            Set(value As String)
                fToolTip = IIf(value Is Nothing, "", value)
                fTips.SetToolTip(Me, fToolTip)
                For Each c As Control In Controls
                    fTips.SetToolTip(c, fToolTip)
                Next
            End Set
        End Property

        ''' <summary>Display text of the current value.</summary>
        Public Overridable Function GetDisplayText() As String
            Return fProperties.GetDisplayText(fEditValue)
        End Function

        ''' <summary>Validates pending input (commits typed text to EditValue). Returns True when valid.</summary>
        Public Overridable Function DoValidate() As Boolean
            Return True
        End Function

        Public Sub Reset()
            EditValue = Nothing
        End Sub

        Public Overridable Sub SelectAll()
        End Sub

        Public Overridable Sub SendKey(ByVal e As KeyEventArgs)
        End Sub

        Friend Sub MoveNext()
            If Parent IsNot Nothing Then Parent.SelectNextControl(Me, True, True, True, True)
        End Sub
    End Class

    ''' <summary>A single-line text editor over a TextBox (subclasses use other inner controls).</summary>
    Public Class TextEdit
        Inherits BaseEdit

        Private fInner As Control
        Protected fUpdating As Boolean

        Public Sub New()
            MyBase.New()
            fInner = CreateInnerControl()
            fInner.Dock = DockStyle.Fill
            Controls.Add(fInner)
            AddHandler fInner.TextChanged, AddressOf Inner_TextChanged
            AddHandler fInner.KeyDown, AddressOf Inner_KeyDown
            AddHandler fInner.KeyUp, AddressOf Inner_KeyUp
            AddHandler fInner.KeyPress, AddressOf Inner_KeyPress
            AddHandler fInner.MouseUp, AddressOf Inner_MouseUp
            AddHandler fInner.MouseDown, AddressOf Inner_MouseDown
            AddHandler fInner.Click, AddressOf Inner_Click
            AddHandler fInner.DoubleClick, AddressOf Inner_DoubleClick
            AddHandler fInner.Enter, AddressOf Inner_Enter
            AddHandler fInner.Leave, AddressOf Inner_Leave
            OnPropertiesChanged()
        End Sub

        Protected Overridable Function CreateInnerControl() As Control
            Dim tb As New TextBox()
            tb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Return tb
        End Function

        ''' <summary>The WinForms control doing the editing.</summary>
        Protected ReadOnly Property InnerControl As Control
            Get
                Return fInner
            End Get
        End Property

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "TextEdit"
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemTextEdit)
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                If fInner Is Nothing Then Return MyBase.Text
                Return fInner.Text
            End Get
            Set(value As String)
                If fInner Is Nothing Then MyBase.Text = value : Exit Property
                SetTextCore(IIf(value Is Nothing, "", value))
            End Set
        End Property

        ''' <summary>Text assigned by code: the value follows the text.</summary>
        Protected Overridable Sub SetTextCore(ByVal value As String)
            fInner.Text = value
            If fUpdating Then Exit Sub
            SetEditValue(ParseText(value), False)
        End Sub

        ''' <summary>The value a text stands for (TextEdit: the text itself).</summary>
        Protected Overridable Function ParseText(ByVal text As String) As Object
            Return text
        End Function

        ''' <summary>Text shown for the current value: EditFormat while focused, DisplayFormat otherwise.</summary>
        Protected Overridable Function FormatValue(ByVal value As Object, ByVal editing As Boolean) As String
            If value Is Nothing OrElse value Is DBNull.Value Then Return ""
            Dim p As RepositoryItem = MyBase.Properties
            If editing AndAlso Not p.EditFormat.IsEmpty Then Return p.EditFormat.GetDisplayText(value)
            If Not p.DisplayFormat.IsEmpty Then Return p.DisplayFormat.GetDisplayText(value)
            Return Convert.ToString(value)
        End Function

        Protected Friend Overrides Sub UpdateDisplay()
            If fInner Is Nothing Then Exit Sub
            SetInnerText(FormatValue(EditValue, fInner.ContainsFocus))
        End Sub

        Protected Sub SetInnerText(ByVal s As String)
            If fInner.Text = s Then Exit Sub
            fUpdating = True
            Try
                fInner.Text = s
            Finally
                fUpdating = False
            End Try
            OnTextChanged(EventArgs.Empty)
        End Sub

        Private Sub Inner_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
            If fUpdating Then Exit Sub
            OnInnerTextChanged()
            OnTextChanged(EventArgs.Empty)
        End Sub

        ''' <summary>The user (or code through the inner control) changed the text.</summary>
        Protected Overridable Sub OnInnerTextChanged()
            SetEditValue(ParseText(fInner.Text), False)
        End Sub

        Public Overrides Function DoValidate() As Boolean
            Return True
        End Function

        Private Sub Inner_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            OnKeyDown(e)
            EventItem.RaiseKeyDown(Me, e)
            If e.Handled Then Exit Sub
            If e.KeyCode = Keys.Enter AndAlso Not e.Alt AndAlso Not e.Control Then
                DoValidate()
                If EnterMoveNextControl Then MoveNext() : e.Handled = True : e.SuppressKeyPress = True
            End If
            If Not e.Handled Then OnInnerKeyDown(e)
        End Sub

        Protected Overridable Sub OnInnerKeyDown(ByVal e As KeyEventArgs)
        End Sub

        Private Sub Inner_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
            OnKeyUp(e)
        End Sub

        Private Sub Inner_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
            OnKeyPress(e)
            EventItem.RaiseKeyPress(Me, e)
            If Not e.Handled AndAlso Not AllowTyping() AndAlso e.KeyChar <> ChrW(13) AndAlso e.KeyChar <> ChrW(27) AndAlso e.KeyChar <> ChrW(9) Then e.Handled = True
        End Sub

        ''' <summary>Whether keys may change the text.</summary>
        Protected Overridable Function AllowTyping() As Boolean
            Return Not MyBase.Properties.ReadOnly
        End Function

        Private Sub Inner_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
            OnMouseUp(e)
        End Sub

        Private Sub Inner_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
            OnMouseDown(e)
        End Sub

        Private Sub Inner_Click(ByVal sender As Object, ByVal e As EventArgs)
            OnClick(e)
            EventItem.RaiseClick(Me, e)
        End Sub

        Private Sub Inner_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
            OnDoubleClick(e)
            EventItem.RaiseDoubleClick(Me, e)
        End Sub

        Private Sub Inner_Enter(ByVal sender As Object, ByVal e As EventArgs)
            ApplyAppearance()
            EventItem.RaiseEnter(Me, e)
        End Sub

        Private Sub Inner_Leave(ByVal sender As Object, ByVal e As EventArgs)
            DoValidate()
            UpdateDisplay()
            ApplyAppearance()
            EventItem.RaiseLeave(Me, e)
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            If fInner IsNot Nothing AndAlso fInner.CanFocus Then fInner.Focus()
        End Sub

        Public Shadows Function Focus() As Boolean
            If fInner Is Nothing Then Return MyBase.Focus()
            Return fInner.Focus()
        End Function

        Public Shadows Function [Select]() As Boolean
            Return Focus()
        End Function

        Public Overrides ReadOnly Property Focused As Boolean
            Get
                Return ContainsFocus
            End Get
        End Property

        ''' <summary>
        ''' Only ReadOnly, MaxLength, PasswordChar, CharacterCasing and the alignment reach the
        ''' TextBox here. Properties.Mask is not applied while typing, whereas a DevExpress TextEdit
        ''' restricts and formats input by its mask.
        ''' </summary>
        Protected Friend Overrides Sub OnPropertiesChanged()
            If fInner Is Nothing Then Exit Sub
            Dim tb As TextBox = TryCast(fInner, TextBox)
            If tb IsNot Nothing Then
                Dim p As RepositoryItemTextEdit = TryCast(MyBase.Properties, RepositoryItemTextEdit)
                tb.ReadOnly = MyBase.Properties.ReadOnly OrElse Not AllowTypingStyle()
                If p IsNot Nothing Then
                    tb.MaxLength = IIf(p.MaxLength > 0, p.MaxLength, 32767)
                    tb.PasswordChar = p.PasswordChar
                    tb.CharacterCasing = p.CharacterCasing
                End If
                tb.TextAlign = MyBase.Properties.Appearance.GetHorizontalAlignment(DefaultTextAlign())
            End If
            MyBase.OnPropertiesChanged()
            If Not fInner.ContainsFocus Then UpdateDisplay()
        End Sub

        Protected Overridable Function DefaultTextAlign() As HorizontalAlignment
            Return HorizontalAlignment.Left
        End Function

        ''' <summary>False when the text box is for display only (TextEditStyle not Standard).</summary>
        Protected Overridable Function AllowTypingStyle() As Boolean
            Dim be As RepositoryItemButtonEdit = TryCast(MyBase.Properties, RepositoryItemButtonEdit)
            If be Is Nothing Then Return True
            Return be.TextEditStyle = TextEditStyles.Standard
        End Function

        Protected Overrides Sub ApplyAppearance()
            If fInner Is Nothing Then Exit Sub
            Dim p As RepositoryItem = MyBase.Properties
            Dim back As Color = Color.Empty
            Dim fore As Color = Color.Empty
            If p.Appearance.Options.UseBackColor Then back = p.Appearance.BackColor
            If p.Appearance.Options.UseForeColor Then fore = p.Appearance.ForeColor
            If p.ReadOnly AndAlso p.AppearanceReadOnly.Options.UseBackColor Then back = p.AppearanceReadOnly.BackColor
            If fInner.ContainsFocus AndAlso p.AppearanceFocused.Options.UseBackColor Then back = p.AppearanceFocused.BackColor
            If back.IsEmpty OrElse back.A < 255 Then back = IIf(p.ReadOnly AndAlso TypeOf fInner Is TextBox, SystemColors.Control, SystemColors.Window)
            If fInner.BackColor <> back Then fInner.BackColor = back
            If fore.IsEmpty Then fore = SystemColors.WindowText
            If fInner.ForeColor <> fore Then fInner.ForeColor = fore
            If p.Appearance.Font IsNot Nothing AndAlso fInner.Font IsNot p.Appearance.Font Then fInner.Font = p.Appearance.Font
        End Sub

        Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
            MyBase.OnEnabledChanged(e)
            ApplyAppearance()
        End Sub

        Public Overrides Sub SelectAll()
            If TypeOf fInner Is TextBoxBase Then
                CType(fInner, TextBoxBase).SelectAll()
            ElseIf TypeOf fInner Is ComboBox Then
                CType(fInner, ComboBox).SelectAll()
            End If
        End Sub

        Public Property SelectedText As String
            Get
                If TypeOf fInner Is TextBoxBase Then Return CType(fInner, TextBoxBase).SelectedText
                If TypeOf fInner Is ComboBox Then Return CType(fInner, ComboBox).SelectedText
                Return ""
            End Get
            Set(value As String)
                If TypeOf fInner Is TextBoxBase Then
                    CType(fInner, TextBoxBase).SelectedText = value
                ElseIf TypeOf fInner Is ComboBox Then
                    CType(fInner, ComboBox).SelectedText = value
                End If
            End Set
        End Property

        Public Property SelectionStart As Integer
            Get
                If TypeOf fInner Is TextBoxBase Then Return CType(fInner, TextBoxBase).SelectionStart
                If TypeOf fInner Is ComboBox Then Return CType(fInner, ComboBox).SelectionStart
                Return 0
            End Get
            Set(value As Integer)
                If TypeOf fInner Is TextBoxBase Then
                    CType(fInner, TextBoxBase).SelectionStart = value
                ElseIf TypeOf fInner Is ComboBox Then
                    CType(fInner, ComboBox).SelectionStart = value
                End If
            End Set
        End Property

        Public Property SelectionLength As Integer
            Get
                If TypeOf fInner Is TextBoxBase Then Return CType(fInner, TextBoxBase).SelectionLength
                If TypeOf fInner Is ComboBox Then Return CType(fInner, ComboBox).SelectionLength
                Return 0
            End Get
            Set(value As Integer)
                If TypeOf fInner Is TextBoxBase Then
                    CType(fInner, TextBoxBase).SelectionLength = value
                ElseIf TypeOf fInner Is ComboBox Then
                    CType(fInner, ComboBox).SelectionLength = value
                End If
            End Set
        End Property

        Public Sub DeselectAll()
            SelectionLength = 0
        End Sub
    End Class

    ''' <summary>A multi-line text editor.</summary>
    Public Class MemoEdit
        Inherits TextEdit

        Protected Overrides Function CreateInnerControl() As Control
            Dim tb As New TextBox()
            tb.Multiline = True
            tb.AcceptsReturn = True
            tb.ScrollBars = ScrollBars.Vertical
            tb.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Return tb
        End Function

        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(100, 96)
            End Get
        End Property

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "MemoEdit"
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property

        Public ReadOnly Property Lines As String()
            Get
                Return CType(InnerControl, TextBox).Lines
            End Get
        End Property
    End Class

    ''' <summary>A text editor with buttons (Properties.Buttons); clicking one raises ButtonClick.</summary>
    Public Class ButtonEdit
        Inherits TextEdit

        Private ReadOnly fButtonPanel As New FlowLayoutPanel
        Private fBuiltButtons As String = Nothing

        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler

        Public Sub New()
            MyBase.New()
            fButtonPanel.Dock = DockStyle.Right
            fButtonPanel.AutoSize = True
            fButtonPanel.AutoSizeMode = AutoSizeMode.GrowAndShrink
            fButtonPanel.WrapContents = False
            fButtonPanel.FlowDirection = FlowDirection.LeftToRight
            fButtonPanel.Margin = New Padding(0)
            fButtonPanel.Padding = New Padding(0)
            Controls.Add(fButtonPanel)
            InnerControl.BringToFront()
            RebuildButtons()
        End Sub

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "ButtonEdit"
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property

        ''' <summary>Whether an editor button gets its own push button (popup editors show their first
        ''' drop-down button through the inner control).</summary>
        Protected Overridable Function IsButtonShown(ByVal button As EditorButton) As Boolean
            Return button.Visible
        End Function

        Protected Overridable Function ButtonText(ByVal button As EditorButton) As String
            If Not String.IsNullOrEmpty(button.Caption) Then Return button.Caption
            Select Case button.Kind
                Case ButtonPredefines.Combo, ButtonPredefines.DropDown, ButtonPredefines.Down : Return "v"
                Case ButtonPredefines.Delete, ButtonPredefines.Close, ButtonPredefines.Clear : Return "x"
                Case ButtonPredefines.Plus, ButtonPredefines.SpinUp, ButtonPredefines.Up : Return "+"
                Case ButtonPredefines.Minus, ButtonPredefines.SpinDown : Return "-"
                Case ButtonPredefines.OK : Return "OK"
                Case ButtonPredefines.Left, ButtonPredefines.SpinLeft : Return "<"
                Case ButtonPredefines.Right, ButtonPredefines.SpinRight : Return ">"
            End Select
            Return "..."
        End Function

        Private Sub RebuildButtons()
            If fButtonPanel Is Nothing OrElse MyBase.Properties Is Nothing Then Exit Sub
            Dim p As RepositoryItemButtonEdit = TryCast(MyBase.Properties, RepositoryItemButtonEdit)
            If p Is Nothing Then Exit Sub
            Dim sig As New System.Text.StringBuilder()
            For Each b In p.Buttons
                sig.Append(b.Index).Append(IsButtonShown(b)).Append(b.Enabled).Append(ButtonText(b)).Append("|")
            Next
            If sig.ToString() = fBuiltButtons Then Exit Sub
            fBuiltButtons = sig.ToString()
            fButtonPanel.SuspendLayout()
            For Each c As Control In fButtonPanel.Controls.Cast(Of Control).ToArray()
                c.Dispose()
            Next
            fButtonPanel.Controls.Clear()
            For Each b In p.Buttons
                If Not IsButtonShown(b) Then Continue For
                Dim pb As Control = CreateButtonControl(b)
                If pb Is Nothing Then Continue For
                pb.Margin = New Padding(0)
                fButtonPanel.Controls.Add(pb)
            Next
            fButtonPanel.ResumeLayout()
            fButtonPanel.Visible = fButtonPanel.Controls.Count > 0
        End Sub

        ''' <summary>The push button for an editor button.</summary>
        Protected Overridable Function CreateButtonControl(ByVal button As EditorButton) As Control
            Dim pb As New Button()
            Dim caption As String = ButtonText(button)
            pb.AccessibleName = caption
            pb.Width = IIf(button.Width > 0, button.Width, Math.Max(20, TextRenderer.MeasureText(caption, pb.Font).Width + 8))
            pb.Height = 20
            ' the caption is drawn here: a 20 pixel high button is too low for its own text on Mono
            AddHandler pb.Paint, Sub(s, pe)
                                     Dim c As Control = CType(s, Control)
                                     TextRenderer.DrawText(pe.Graphics, caption, c.Font, c.ClientRectangle, IIf(c.Enabled, SystemColors.ControlText, SystemColors.GrayText),
                                                           TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
                                 End Sub
            pb.Enabled = button.Enabled
            pb.TabStop = False
            pb.Tag = button
            If Not String.IsNullOrEmpty(button.ToolTip) Then
                Dim tt As New ToolTip()
                tt.SetToolTip(pb, button.ToolTip)
            End If
            AddHandler pb.Click, AddressOf PushButton_Click
            Return pb
        End Function

        ''' <summary>A pair of up/down arrow buttons calling spin(True/False).</summary>
        Protected Function CreateSpinButtons(ByVal spin As Action(Of Boolean)) As Control
            Dim pnl As New Panel()
            pnl.Size = New Size(16, 20)
            For Each up In New Boolean() {True, False}
                Dim b As New Button()
                b.TabStop = False
                b.FlatStyle = FlatStyle.Flat
                b.FlatAppearance.BorderSize = 1
                b.Size = New Size(16, 10)
                b.Location = New Point(0, IIf(up, 0, 10))
                Dim isUp As Boolean = up
                AddHandler b.Paint, Sub(s, pe)
                                        Dim cx As Integer = 8, cy As Integer = 5
                                        Dim pts As Point() = IIf(isUp, New Point() {New Point(cx - 3, cy + 2), New Point(cx + 3, cy + 2), New Point(cx, cy - 2)},
                                                                      New Point() {New Point(cx - 3, cy - 2), New Point(cx + 3, cy - 2), New Point(cx, cy + 2)})
                                        pe.Graphics.FillPolygon(IIf(CType(s, Control).Enabled, Brushes.Black, Brushes.Gray), pts)
                                    End Sub
                AddHandler b.Click, Sub() spin(isUp)
                pnl.Controls.Add(b)
            Next
            Return pnl
        End Function

        Private Sub PushButton_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim b As EditorButton = TryCast(CType(sender, Control).Tag, EditorButton)
            If b Is Nothing Then Exit Sub
            PerformClick(b)
        End Sub

        ''' <summary>Acts as if the user clicked the editor button: raises ButtonPressed and ButtonClick.</summary>
        Public Sub PerformClick(ByVal button As EditorButton)
            If button Is Nothing OrElse Not Enabled Then Exit Sub
            Dim e As New ButtonPressedEventArgs(button)
            OnButtonPressed(e)
            OnClickButton(e)
        End Sub

        Protected Overridable Sub OnButtonPressed(ByVal e As ButtonPressedEventArgs)
            RaiseEvent ButtonPressed(Me, e)
            Dim p As RepositoryItemButtonEdit = TryCast(EventItem, RepositoryItemButtonEdit)
            If p IsNot Nothing Then p.RaiseButtonPressed(Me, e)
        End Sub

        Protected Overridable Sub OnClickButton(ByVal e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(Me, e)
            Dim p As RepositoryItemButtonEdit = TryCast(EventItem, RepositoryItemButtonEdit)
            If p IsNot Nothing Then p.RaiseButtonClick(Me, e)
        End Sub

        Protected Friend Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            RebuildButtons()
        End Sub
    End Class

    ''' <summary>Base of the editors with a drop-down.</summary>
    Public Class PopupBaseEdit
        Inherits ButtonEdit

        Public Event Popup As EventHandler
        Public Event CloseUp As EventHandler

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemPopupBase
            Get
                Return CType(MyBase.Properties, RepositoryItemPopupBase)
            End Get
        End Property

        ''' <summary>The first drop-down button is the inner control's own arrow.</summary>
        Protected Overrides Function IsButtonShown(ByVal button As EditorButton) As Boolean
            If button.Index = 0 AndAlso (button.Kind = ButtonPredefines.Combo OrElse button.Kind = ButtonPredefines.DropDown OrElse button.Kind = ButtonPredefines.Ellipsis) Then Return False
            Return MyBase.IsButtonShown(button)
        End Function

        Protected Overridable Sub OnPopup()
            RaiseEvent Popup(Me, EventArgs.Empty)
            Dim p As RepositoryItemPopupBase = TryCast(EventItem, RepositoryItemPopupBase)
            If p IsNot Nothing Then p.RaisePopup(Me, EventArgs.Empty)
        End Sub

        Protected Overridable Sub OnCloseUp()
            RaiseEvent CloseUp(Me, EventArgs.Empty)
            Dim p As RepositoryItemPopupBase = TryCast(EventItem, RepositoryItemPopupBase)
            If p IsNot Nothing Then p.RaiseCloseUp(Me, EventArgs.Empty)
        End Sub

        Public Overridable Sub ShowPopup()
        End Sub

        Public Overridable Sub ClosePopup()
        End Sub

        Public Overridable ReadOnly Property IsPopupOpen As Boolean
            Get
                Return False
            End Get
        End Property
    End Class

    ''' <summary>Common part of the editors over a ComboBox: a list of (text, value) entries; EditValue is
    ''' the value of the chosen entry.</summary>
    Public MustInherit Class ListPopupEditBase
        Inherits PopupBaseEdit

        Private fLastIndex As Integer = -1

        Public Event SelectedIndexChanged As EventHandler
        Public Event SelectedValueChanged As EventHandler

        Public Sub New()
            MyBase.New()
            Dim cb As ComboBox = InnerCombo
            AddHandler cb.SelectedIndexChanged, AddressOf Combo_SelectedIndexChanged
            AddHandler cb.DropDown, AddressOf Combo_DropDown
            AddHandler cb.DropDownClosed, AddressOf Combo_DropDownClosed
            RefreshList()
        End Sub

        Protected Overrides Function CreateInnerControl() As Control
            Dim cb As New ComboBox()
            cb.DropDownStyle = ComboBoxStyle.DropDown
            cb.IntegralHeight = False
            Return cb
        End Function

        Protected ReadOnly Property InnerCombo As ComboBox
            Get
                Return CType(InnerControl, ComboBox)
            End Get
        End Property

        Protected MustOverride Function GetListCount() As Integer
        Protected MustOverride Function GetListText(ByVal index As Integer) As String
        Protected MustOverride Function GetListValue(ByVal index As Integer) As Object

        ''' <summary>Reloads the entries from the settings (items or data source).</summary>
        Public Overridable Sub RefreshList()
            Dim cb As ComboBox = InnerCombo
            If cb Is Nothing Then Exit Sub
            Dim n As Integer = GetListCount()
            Dim texts(n - 1) As Object
            For i As Integer = 0 To n - 1
                texts(i) = GetListText(i)
            Next
            Dim same As Boolean = cb.Items.Count = n
            If same Then
                For i As Integer = 0 To n - 1
                    If Not String.Equals(CStr(cb.Items(i)), CStr(texts(i))) Then same = False : Exit For
                Next
            End If
            If Not same Then
                fUpdating = True
                Try
                    cb.BeginUpdate()
                    cb.Items.Clear()
                    cb.Items.AddRange(texts)
                    cb.EndUpdate()
                Finally
                    fUpdating = False
                End Try
            End If
            UpdateDisplay()
        End Sub

        Protected Function FindIndexByValue(ByVal value As Object) As Integer
            If value Is Nothing OrElse value Is DBNull.Value Then Return -1
            Dim n As Integer = GetListCount()
            For i As Integer = 0 To n - 1
                If RadioGroupItemCollection.ValuesEqual(GetListValue(i), value) Then Return i
            Next
            Return -1
        End Function

        Protected Function FindIndexByText(ByVal text As String) As Integer
            Dim n As Integer = GetListCount()
            For i As Integer = 0 To n - 1
                If String.Equals(GetListText(i), text, StringComparison.Ordinal) Then Return i
            Next
            For i As Integer = 0 To n - 1
                If String.Equals(GetListText(i), text, StringComparison.CurrentCultureIgnoreCase) Then Return i
            Next
            Return -1
        End Function

        ''' <summary>Index of the entry holding EditValue (-1 when none). Setting it selects that entry.</summary>
        Public Overridable Property SelectedIndex As Integer
            Get
                Return FindIndexByValue(EditValue)
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= GetListCount() Then
                    EditValue = EmptyValue()
                Else
                    EditValue = GetListValue(value)
                End If
            End Set
        End Property

        ''' <summary>Value standing for "nothing chosen".</summary>
        Protected Overridable Function EmptyValue() As Object
            Return Nothing
        End Function

        Protected Overrides Function FormatValue(ByVal value As Object, ByVal editing As Boolean) As String
            Dim i As Integer = FindIndexByValue(value)
            If i >= 0 Then Return GetListText(i)
            Return UnlistedText(value)
        End Function

        ''' <summary>Text for a value that is not in the list.</summary>
        Protected Overridable Function UnlistedText(ByVal value As Object) As String
            If value Is Nothing OrElse value Is DBNull.Value Then Return ""
            Return Convert.ToString(value)
        End Function

        ''' <summary>True while typed text waits for validation.</summary>
        Protected Overridable Function HasPendingInput() As Boolean
            Return False
        End Function

        Protected Friend Overrides Sub UpdateDisplay()
            Dim cb As ComboBox = InnerCombo
            If cb Is Nothing OrElse HasPendingInput() Then Exit Sub
            Dim i As Integer = FindIndexByValue(CurrentValue)
            Dim s As String = FormatValue(CurrentValue, False)
            fUpdating = True
            Try
                If i >= 0 AndAlso i < cb.Items.Count Then
                    If cb.SelectedIndex <> i Then cb.SelectedIndex = i
                Else
                    If cb.SelectedIndex <> -1 Then cb.SelectedIndex = -1
                End If
                If cb.Text <> s Then cb.Text = s
            Finally
                fUpdating = False
            End Try
        End Sub

        Protected Overrides Sub OnEditValueChanged(ByVal e As EventArgs)
            MyBase.OnEditValueChanged(e)
            Dim i As Integer = FindIndexByValue(CurrentValue)
            If i <> fLastIndex Then
                fLastIndex = i
                OnSelectedIndexChanged(EventArgs.Empty)
            End If
            RaiseEvent SelectedValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overridable Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            RaiseEvent SelectedIndexChanged(Me, e)
        End Sub

        Private Sub Combo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
            If fUpdating Then Exit Sub
            Dim cb As ComboBox = InnerCombo
            If MyBase.Properties.ReadOnly Then
                UpdateDisplay()
                Exit Sub
            End If
            If cb.SelectedIndex >= 0 AndAlso cb.SelectedIndex < GetListCount() Then
                SetEditValue(GetListValue(cb.SelectedIndex), False)
            End If
        End Sub

        Private Sub Combo_DropDown(ByVal sender As Object, ByVal e As EventArgs)
            If MyBase.Properties.ReadOnly Then
                BeginInvoke(New MethodInvoker(Sub() InnerCombo.DroppedDown = False))
                Exit Sub
            End If
            RefreshList()
            OnPopup()
        End Sub

        Private Sub Combo_DropDownClosed(ByVal sender As Object, ByVal e As EventArgs)
            OnCloseUp()
        End Sub

        Protected Overrides Sub OnInnerKeyDown(ByVal e As KeyEventArgs)
            If Not AllowTyping() AndAlso (e.KeyCode = Keys.Delete OrElse e.KeyCode = Keys.Back) Then e.Handled = True : e.SuppressKeyPress = True
            If MyBase.Properties.ReadOnly AndAlso (e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.PageUp OrElse e.KeyCode = Keys.PageDown) Then e.Handled = True
        End Sub

        Protected Overrides Function AllowTyping() As Boolean
            Return MyBase.AllowTyping() AndAlso AllowTypingStyle()
        End Function

        Public Overrides Sub ShowPopup()
            If Not MyBase.Properties.ReadOnly Then InnerCombo.DroppedDown = True
        End Sub

        Public Overrides Sub ClosePopup()
            InnerCombo.DroppedDown = False
        End Sub

        Public Overrides ReadOnly Property IsPopupOpen As Boolean
            Get
                Return InnerCombo.DroppedDown
            End Get
        End Property

        Protected Friend Overrides Sub OnPropertiesChanged()
            If InnerControl Is Nothing Then Exit Sub
            MyBase.OnPropertiesChanged()
            RefreshList()
            fLastIndex = FindIndexByValue(CurrentValue)
        End Sub
    End Class

    ''' <summary>A combo box over Properties.Items; EditValue is the chosen item (or typed text).</summary>
    Public Class ComboBoxEdit
        Inherits ListPopupEditBase

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "ComboBoxEdit"
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return CType(MyBase.Properties, RepositoryItemComboBox)
            End Get
        End Property

        Protected Overrides Function GetListCount() As Integer
            Dim p As RepositoryItemComboBox = TryCast(MyBase.Properties, RepositoryItemComboBox)
            If p Is Nothing Then Return 0
            Return p.Items.Count
        End Function

        Protected Overrides Function GetListText(ByVal index As Integer) As String
            Dim v As Object = Properties.Items(index)
            If v Is Nothing Then Return ""
            If Not MyBase.Properties.DisplayFormat.IsEmpty Then Return MyBase.Properties.DisplayFormat.GetDisplayText(v)
            Return v.ToString()
        End Function

        Protected Overrides Function GetListValue(ByVal index As Integer) As Object
            Return Properties.Items(index)
        End Function

        Public Property SelectedItem As Object
            Get
                Dim i As Integer = SelectedIndex
                If i >= 0 Then Return GetListValue(i)
                Return EditValue
            End Get
            Set(value As Object)
                EditValue = value
            End Set
        End Property

        ''' <summary>Typed text becomes the value (the matching item when there is one).</summary>
        Protected Overrides Sub OnInnerTextChanged()
            Dim t As String = InnerControl.Text
            Dim i As Integer = FindIndexByText(t)
            If i >= 0 Then
                SetEditValue(GetListValue(i), False)
            Else
                SetEditValue(IIf(t = "", Nothing, t), False)
            End If
        End Sub

        Protected Overrides Sub SetTextCore(ByVal value As String)
            Dim i As Integer = FindIndexByText(value)
            If i >= 0 Then
                SetEditValue(GetListValue(i), True)
            Else
                SetEditValue(IIf(value = "", Nothing, value), True)
            End If
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            Dim p As RepositoryItemComboBox = TryCast(EventItem, RepositoryItemComboBox)
            If p IsNot Nothing Then p.RaiseSelectedIndexChanged(Me, e)
        End Sub
    End Class

    ''' <summary>A combo over Properties.Items of ImageComboBoxItem: shows descriptions, EditValue is the item value.</summary>
    Public Class ImageComboBoxEdit
        Inherits ComboBoxEdit

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "ImageComboBoxEdit"
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemImageComboBox
            Get
                Return CType(MyBase.Properties, RepositoryItemImageComboBox)
            End Get
        End Property

        Protected Overrides Function GetListCount() As Integer
            Dim p As RepositoryItemImageComboBox = TryCast(MyBase.Properties, RepositoryItemImageComboBox)
            If p Is Nothing Then Return 0
            Return p.Items.Count
        End Function

        ''' <summary>
        ''' Only the Description is listed in the combo, and no item images are drawn, unlike the
        ''' DevExpress ImageComboBoxEdit, which shows each item's image from its image list beside
        ''' the text.
        ''' </summary>
        Protected Overrides Function GetListText(ByVal index As Integer) As String
            Return Properties.Items(index).Description
        End Function

        Protected Overrides Function GetListValue(ByVal index As Integer) As Object
            Return Properties.Items(index).Value
        End Function

        Protected Overrides Function AllowTypingStyle() As Boolean
            Return False
        End Function
    End Class

    ''' <summary>Lookup over the rows of Properties.DataSource: shows DisplayMember, EditValue is the ValueMember
    ''' of the chosen row (DBNull when none). Typed text that matches no row raises ProcessNewValue.</summary>
    Public Class LookUpEditBase
        Inherits ListPopupEditBase

        Private fRows As IList = New Object() {}
        Private fPendingText As Boolean

        Public Event ProcessNewValue As ProcessNewValueEventHandler

        Public Sub New()
            MyBase.New()
            If EditValue Is Nothing Then SetEditValue(DBNull.Value, True)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEditBase
            Get
                Return CType(MyBase.Properties, RepositoryItemLookUpEditBase)
            End Get
        End Property

        Public Overrides Sub RefreshList()
            Dim p As RepositoryItemLookUpEditBase = TryCast(MyBase.Properties, RepositoryItemLookUpEditBase)
            If p Is Nothing Then Exit Sub
            fRows = p.GetRows()
            MyBase.RefreshList()
        End Sub

        Protected Overrides Function HasPendingInput() As Boolean
            Return fPendingText
        End Function

        ''' <summary>Reading the value first commits text typed but not yet validated.</summary>
        Public Overrides Property EditValue As Object
            Get
                If fPendingText Then DoValidate()
                Return MyBase.EditValue
            End Get
            Set(value As Object)
                fPendingText = False
                MyBase.EditValue = value
            End Set
        End Property

        Protected Overrides Function GetListCount() As Integer
            If fRows Is Nothing Then Return 0
            Return fRows.Count
        End Function

        ''' <summary>
        ''' The drop-down lists one text per row from DisplayMember, and no multi-column grid is
        ''' shown, whereas the DevExpress lookup pops up a grid with the configured Columns and
        ''' their headers.
        ''' </summary>
        Protected Overrides Function GetListText(ByVal index As Integer) As String
            Return Properties.GetRowText(fRows(index))
        End Function

        Protected Overrides Function GetListValue(ByVal index As Integer) As Object
            Return Properties.GetRowValue(fRows(index))
        End Function

        Protected Overrides Function EmptyValue() As Object
            Return DBNull.Value
        End Function

        Protected Overrides Function ConvertEditValue(ByVal value As Object) As Object
            If value Is Nothing Then Return DBNull.Value
            Return value
        End Function

        Protected Overrides Function UnlistedText(ByVal value As Object) As String
            Return ""
        End Function

        Protected Overrides Sub OnInnerTextChanged()
            Dim cb As ComboBox = InnerCombo
            If cb.SelectedIndex >= 0 AndAlso cb.SelectedIndex < GetListCount() AndAlso GetListText(cb.SelectedIndex) = cb.Text Then
                fPendingText = False
                SetEditValue(GetListValue(cb.SelectedIndex), False)
            Else
                fPendingText = True
            End If
        End Sub

        Protected Overrides Sub SetTextCore(ByVal value As String)
            Dim i As Integer = FindIndexByText(value)
            fPendingText = False
            If i >= 0 Then
                SetEditValue(GetListValue(i), True)
            Else
                SetEditValue(DBNull.Value, True)
            End If
        End Sub

        ''' <summary>Commits typed text: empty text clears the value, the text of a row selects it, other text
        ''' raises ProcessNewValue and is then looked up again (the handler may have added the row).</summary>
        Public Overrides Function DoValidate() As Boolean
            If Not fPendingText Then Return True
            fPendingText = False
            Dim t As String = InnerCombo.Text
            If t = "" Then
                SetEditValue(DBNull.Value, True)
                Return True
            End If
            Dim i As Integer = FindIndexByText(t)
            If i >= 0 Then
                SetEditValue(GetListValue(i), True)
                Return True
            End If
            Dim e As New ProcessNewValueEventArgs(t)
            OnProcessNewValue(e)
            RefreshList()
            i = FindIndexByText(Convert.ToString(e.DisplayValue))
            If i >= 0 Then
                SetEditValue(GetListValue(i), True)
                Return True
            End If
            UpdateDisplay()
            Return e.Handled
        End Function

        Protected Overridable Sub OnProcessNewValue(ByVal e As ProcessNewValueEventArgs)
            RaiseEvent ProcessNewValue(Me, e)
            Dim p As RepositoryItemLookUpEditBase = TryCast(EventItem, RepositoryItemLookUpEditBase)
            If p IsNot Nothing Then p.RaiseProcessNewValue(Me, e)
        End Sub

        Protected Overrides Sub OnInnerKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnInnerKeyDown(e)
            If e.KeyCode = Keys.Escape AndAlso fPendingText Then
                fPendingText = False
                UpdateDisplay()
            End If
        End Sub

        ''' <summary>The data source row of the current value.</summary>
        Public Function GetSelectedDataRow() As Object
            Return Properties.GetDataSourceRowByKeyValue(EditValue)
        End Function

        ''' <summary>The value of a field in the row of the current value (Nothing when no row).</summary>
        Public Function GetColumnValue(ByVal fieldName As String) As Object
            Dim r As Object = GetSelectedDataRow()
            If r Is Nothing Then Return Nothing
            Return RepositoryItemLookUpEditBase.GetFieldValue(r, fieldName)
        End Function

        Public Function GetColumnValue(ByVal column As LookUpColumnInfo) As Object
            If column Is Nothing Then Return Nothing
            Return GetColumnValue(column.FieldName)
        End Function

        Public Property ItemIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(value As Integer)
                RefreshList()
                SelectedIndex = value
            End Set
        End Property
    End Class

    Public Class LookUpEdit
        Inherits LookUpEditBase

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "LookUpEdit"
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemLookUpEdit)
            End Get
        End Property

        Protected Friend Overrides Sub OnPropertiesChanged()
            If InnerControl Is Nothing Then Exit Sub
            Dim p As RepositoryItemLookUpEdit = TryCast(MyBase.Properties, RepositoryItemLookUpEdit)
            If p IsNot Nothing Then
                If p.DropDownRows > 0 Then InnerCombo.MaxDropDownItems = Math.Max(1, Math.Min(100, p.DropDownRows))
                If p.PopupWidth > 0 Then InnerCombo.DropDownWidth = p.PopupWidth
            End If
            MyBase.OnPropertiesChanged()
        End Sub
    End Class

    ''' <summary>A number editor: EditValue is a Decimal, the text is formatted by Properties.DisplayFormat;
    ''' the spin button and the Up/Down keys step by Properties.Increment.</summary>
    Public Class SpinEdit
        Inherits ButtonEdit

        Public Sub New()
            MyBase.New()
            SetEditValue(0D, True)
        End Sub

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "SpinEdit"
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemSpinEdit)
            End Get
        End Property

        Public Property Value As Decimal
            Get
                Dim v As Object = EditValue
                If v Is Nothing OrElse v Is DBNull.Value Then Return 0D
                Return CDec(v)
            End Get
            Set(value As Decimal)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function ConvertEditValue(ByVal value As Object) As Object
            If value Is Nothing OrElse value Is DBNull.Value Then Return value
            Dim d As Decimal
            If TypeOf value Is Decimal Then
                d = CDec(value)
            ElseIf DevExpress.Utils.FormatInfo.IsNumericValue(value) Then
                Try
                    d = Convert.ToDecimal(value)
                Catch ex As OverflowException
                    Return value
                End Try
            ElseIf TypeOf value Is Boolean Then
                d = IIf(CBool(value), 1D, 0D)
            Else
                Dim s As String = Convert.ToString(value).Trim()
                If s = "" Then Return Nothing
                If Not TryParseNumber(s, d) Then Return Nothing
            End If
            Return d
        End Function

        Friend Shared Function TryParseNumber(ByVal s As String, ByRef d As Decimal) As Boolean
            Dim nfi As NumberFormatInfo = CultureInfo.CurrentCulture.NumberFormat
            Dim t As String = s.Replace(nfi.CurrencySymbol, "").Replace(nfi.PercentSymbol, "").Trim()
            If Decimal.TryParse(t, NumberStyles.Any, CultureInfo.CurrentCulture, d) Then Return True
            Return Decimal.TryParse(t, NumberStyles.Any, CultureInfo.InvariantCulture, d)
        End Function

        Protected Overrides Function ParseText(ByVal text As String) As Object
            Dim d As Decimal
            If text Is Nothing OrElse text.Trim() = "" Then Return Nothing
            If TryParseNumber(text, d) Then Return d
            Return EditValue
        End Function

        ''' <summary>
        ''' The editing argument is ignored here: the text uses DisplayFormat, or else the edit
        ''' mask, in both states. A DevExpress SpinEdit switches to EditFormat while the editor has
        ''' focus.
        ''' </summary>
        Protected Overrides Function FormatValue(ByVal value As Object, ByVal editing As Boolean) As String
            If value Is Nothing OrElse value Is DBNull.Value Then Return ""
            Dim p As RepositoryItem = MyBase.Properties
            If Not String.IsNullOrEmpty(p.DisplayFormat.FormatString) Then Return p.DisplayFormat.GetDisplayText(value)
            Dim m As String = Properties.Mask.EditMask
            If Not String.IsNullOrEmpty(m) Then
                Try
                    Return CDec(value).ToString(m)
                Catch ex As Exception
                End Try
            End If
            Return Convert.ToString(value)
        End Function

        Protected Overrides Function DefaultTextAlign() As HorizontalAlignment
            Return HorizontalAlignment.Right
        End Function

        ''' <summary>On leaving, the value is kept within MinValue..MaxValue and shown formatted.</summary>
        Public Overrides Function DoValidate() As Boolean
            Dim v As Object = EditValue
            If TypeOf v Is Decimal Then
                Dim c As Decimal = Properties.Clamp(CDec(v))
                If c <> CDec(v) Then SetEditValue(c, True)
            End If
            Return True
        End Function

        ''' <summary>Steps the value by Properties.Increment (negative steps down).</summary>
        Public Sub DoSpin(ByVal up As Boolean)
            If MyBase.Properties.ReadOnly OrElse Not Enabled Then Exit Sub
            Dim inc As Decimal = IIf(Properties.Increment = 0D, 1D, Properties.Increment)
            SetEditValue(Properties.Clamp(Value + IIf(up, inc, -inc)), True)
        End Sub

        Protected Overrides Sub OnInnerKeyDown(ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.Up Then DoSpin(True) : e.Handled = True
            If e.KeyCode = Keys.Down Then DoSpin(False) : e.Handled = True
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            If ContainsFocus Then DoSpin(e.Delta > 0)
        End Sub

        ''' <summary>The first button is the spin button (a pair of arrows).</summary>
        Protected Overrides Function CreateButtonControl(ByVal button As EditorButton) As Control
            If button.Index <> 0 OrElse Not (button.Kind = ButtonPredefines.Ellipsis OrElse button.Kind = ButtonPredefines.SpinUp OrElse button.Kind = ButtonPredefines.SpinDown OrElse button.Kind = ButtonPredefines.Glyph) Then
                Return MyBase.CreateButtonControl(button)
            End If
            Return CreateSpinButtons(AddressOf DoSpin)
        End Function
    End Class

    ''' <summary>A date editor: EditValue is a Date (Nothing when empty), the text is formatted by
    ''' Properties.DisplayFormat; the drop-down button opens a calendar.</summary>
    Public Class DateEdit
        Inherits PopupBaseEdit

        Private fDrop As ToolStripDropDown

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "DateEdit"
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property

        Public Property DateTime As Date
            Get
                If TypeOf EditValue Is Date Then Return CDate(EditValue)
                Return Date.MinValue
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function ConvertEditValue(ByVal value As Object) As Object
            If value Is Nothing OrElse value Is DBNull.Value OrElse TypeOf value Is Date Then Return value
            Dim s As String = Convert.ToString(value).Trim()
            If s = "" Then Return Nothing
            Dim d As Date
            If Date.TryParse(s, d) Then Return d
            Return Nothing
        End Function

        Protected Overrides Function ParseText(ByVal text As String) As Object
            Dim s As String = IIf(text Is Nothing, "", text.Trim())
            If s = "" Then Return Nothing
            Dim d As Date
            Dim fs As String = MyBase.Properties.DisplayFormat.FormatString
            If Not String.IsNullOrEmpty(fs) AndAlso fs.Length > 1 AndAlso Date.TryParseExact(s, fs, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
            If Date.TryParse(s, d) Then Return d
            Return EditValue
        End Function

        ''' <summary>The first button opens the calendar.</summary>
        Protected Overrides Function IsButtonShown(ByVal button As EditorButton) As Boolean
            If button.Index = 0 Then Return button.Visible
            Return MyBase.IsButtonShown(button)
        End Function

        Protected Overrides Sub OnClickButton(ByVal e As ButtonPressedEventArgs)
            If e.Button.Index = 0 Then ShowPopup()
            MyBase.OnClickButton(e)
        End Sub

        Protected Overrides Sub OnInnerKeyDown(ByVal e As KeyEventArgs)
            If e.Alt AndAlso e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.F4 Then ShowPopup() : e.Handled = True
        End Sub

        Public Overrides Sub ShowPopup()
            If MyBase.Properties.ReadOnly OrElse Not Enabled Then Exit Sub
            ClosePopup()
            Dim cal As New MonthCalendar()
            cal.MaxSelectionCount = 1
            If TypeOf EditValue Is Date Then cal.SetDate(CDate(EditValue))
            AddHandler cal.DateSelected, Sub(s, ev)
                                             SetEditValue(ev.Start.Date.Add(DateTime.TimeOfDay), True)
                                             ClosePopup()
                                         End Sub
            Dim host As New ToolStripControlHost(cal)
            host.Margin = Padding.Empty
            host.Padding = Padding.Empty
            fDrop = New ToolStripDropDown()
            fDrop.Padding = Padding.Empty
            fDrop.Items.Add(host)
            AddHandler fDrop.Closed, Sub() OnCloseUp()
            OnPopup()
            fDrop.Show(Me, New Point(0, Height))
        End Sub

        Public Overrides Sub ClosePopup()
            If fDrop IsNot Nothing Then
                Dim d As ToolStripDropDown = fDrop
                fDrop = Nothing
                d.Close()
                d.Dispose()
            End If
        End Sub

        Public Overrides ReadOnly Property IsPopupOpen As Boolean
            Get
                Return fDrop IsNot Nothing AndAlso fDrop.Visible
            End Get
        End Property
    End Class

    ''' <summary>A time editor: EditValue is a Date whose time part counts (strings are parsed), shown with
    ''' the edit mask (e.g. "HH:mm") or the DisplayFormat.</summary>
    Public Class TimeEdit
        Inherits ButtonEdit

        Public Sub New()
            MyBase.New()
            SetEditValue(Date.Today, True)
        End Sub

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "TimeEdit"
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemTimeEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemTimeEdit)
            End Get
        End Property

        Public Property Time As Date
            Get
                If TypeOf EditValue Is Date Then Return CDate(EditValue)
                Return Date.MinValue
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function ConvertEditValue(ByVal value As Object) As Object
            If value Is Nothing OrElse value Is DBNull.Value OrElse TypeOf value Is Date Then Return value
            If TypeOf value Is TimeSpan Then Return Date.Today.Add(CType(value, TimeSpan))
            Dim s As String = Convert.ToString(value).Trim()
            If s = "" Then Return Nothing
            Return ParseTime(s, Nothing)
        End Function

        Private Function ParseTime(ByVal s As String, ByVal fallback As Object) As Object
            Dim d As Date
            Dim fs As String = Properties.TimeFormat()
            If Date.TryParseExact(s, fs, CultureInfo.CurrentCulture, DateTimeStyles.NoCurrentDateDefault Or DateTimeStyles.AllowWhiteSpaces, d) Then Return Date.Today.Add(d.TimeOfDay)
            Dim ts As TimeSpan
            If TimeSpan.TryParse(s, ts) AndAlso ts >= TimeSpan.Zero AndAlso ts < TimeSpan.FromDays(1) Then Return Date.Today.Add(ts)
            If Date.TryParse(s, d) Then Return d
            Return fallback
        End Function

        Protected Overrides Function ParseText(ByVal text As String) As Object
            If text Is Nothing OrElse text.Trim() = "" Then Return Nothing
            Return ParseTime(text.Trim(), EditValue)
        End Function

        Protected Overrides Function FormatValue(ByVal value As Object, ByVal editing As Boolean) As String
            If value Is Nothing OrElse value Is DBNull.Value Then Return ""
            Return Properties.GetDisplayText(value)
        End Function

        ''' <summary>Steps the minutes (or hours when the caret is before the first separator).</summary>
        Public Sub DoSpin(ByVal up As Boolean)
            If MyBase.Properties.ReadOnly OrElse Not Enabled Then Exit Sub
            Dim d As Date = IIf(TypeOf EditValue Is Date, Time, Date.Today)
            ' Only hours (caret at index 0 to 2) or minutes (any later caret) are stepped, so
            ' seconds are never spun. The DevExpress TimeEdit spins whichever part of the time the
            ' caret is in.
            Dim step1 As TimeSpan = IIf(SelectionStart <= 2, TimeSpan.FromHours(1), TimeSpan.FromMinutes(1))
            SetEditValue(d.Add(IIf(up, step1, step1.Negate())), True)
        End Sub

        Protected Overrides Sub OnInnerKeyDown(ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.Up Then DoSpin(True) : e.Handled = True
            If e.KeyCode = Keys.Down Then DoSpin(False) : e.Handled = True
        End Sub

        ''' <summary>The first button is the spin button.</summary>
        Protected Overrides Function CreateButtonControl(ByVal button As EditorButton) As Control
            If button.Index <> 0 Then Return MyBase.CreateButtonControl(button)
            Return CreateSpinButtons(AddressOf DoSpin)
        End Function
    End Class

    ''' <summary>A colour editor: EditValue is a Color (an Integer when StoreColorAsInteger); the button opens
    ''' a colour dialog; the text comes from Properties' GetColorDisplayText.</summary>
    Public Class ColorEdit
        Inherits PopupBaseEdit

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "ColorEdit"
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemColorEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemColorEdit)
            End Get
        End Property

        Public Property Color As Color
            Get
                Return RepositoryItemColorEdit.ToColor(EditValue)
            End Get
            Set(value As Color)
                EditValue = value
            End Set
        End Property

        Protected Overrides Function ConvertEditValue(ByVal value As Object) As Object
            If value Is Nothing OrElse value Is DBNull.Value Then Return value
            Dim p As RepositoryItemColorEdit = TryCast(MyBase.Properties, RepositoryItemColorEdit)
            Dim c As Color = RepositoryItemColorEdit.ToColor(value)
            If p IsNot Nothing AndAlso p.StoreColorAsInteger Then Return c.ToArgb()
            Return c
        End Function

        Protected Overrides Function ParseText(ByVal text As String) As Object
            If text Is Nothing OrElse text.Trim() = "" Then Return Nothing
            Dim c As Color = Color.FromName(text.Trim())
            If c.IsKnownColor Then Return ConvertEditValue(c)
            Return EditValue
        End Function

        Protected Overrides Function FormatValue(ByVal value As Object, ByVal editing As Boolean) As String
            If value Is Nothing OrElse value Is DBNull.Value Then Return ""
            Return Properties.ColorText(RepositoryItemColorEdit.ToColor(value))
        End Function

        Protected Overrides Function IsButtonShown(ByVal button As EditorButton) As Boolean
            If button.Index = 0 Then Return button.Visible
            Return MyBase.IsButtonShown(button)
        End Function

        Protected Overrides Sub OnClickButton(ByVal e As ButtonPressedEventArgs)
            If e.Button.Index = 0 Then ShowPopup()
            MyBase.OnClickButton(e)
        End Sub

        Protected Overrides Sub ApplyAppearance()
            MyBase.ApplyAppearance()
            Dim c As Color = Me.Color
            If Not c.IsEmpty AndAlso c.A = 255 AndAlso InnerControl IsNot Nothing Then
                InnerControl.BackColor = c
                InnerControl.ForeColor = IIf(c.GetBrightness() < 0.5F, Color.White, Color.Black)
            End If
        End Sub

        Protected Friend Overrides Sub UpdateDisplay()
            MyBase.UpdateDisplay()
            ApplyAppearance()
        End Sub

        ''' <summary>
        ''' The colour is picked in the modal WinForms ColorDialog, and IsPopupOpen stays False
        ''' while it is open. DevExpress instead drops down a palette under the editor.
        ''' </summary>
        Public Overrides Sub ShowPopup()
            If MyBase.Properties.ReadOnly OrElse Not Enabled Then Exit Sub
            Using dlg As New ColorDialog()
                dlg.Color = IIf(Me.Color.IsEmpty, Color.White, Me.Color)
                OnPopup()
                If dlg.ShowDialog(FindForm()) = DialogResult.OK Then SetEditValue(dlg.Color, True)
                OnCloseUp()
            End Using
        End Sub
    End Class

    ''' <summary>A check box: EditValue is ValueChecked/ValueUnchecked (True/False by default).</summary>
    Public Class CheckEdit
        Inherits BaseEdit

        Private ReadOnly fBox As New CheckBox
        Private fUpdating As Boolean

        Public Event CheckedChanged As EventHandler
        Public Event CheckStateChanged As EventHandler

        Public Sub New()
            MyBase.New()
            fBox.Dock = DockStyle.Fill
            fBox.AutoCheck = True
            fBox.ThreeState = False
            fBox.BackColor = Color.Transparent
            Controls.Add(fBox)
            AddHandler fBox.CheckStateChanged, AddressOf Box_CheckStateChanged
            AddHandler fBox.Click, Sub(s, e)
                                       OnClick(e)
                                       EventItem.RaiseClick(Me, e)
                                   End Sub
            AddHandler fBox.MouseUp, Sub(s, e) OnMouseUp(e)
            AddHandler fBox.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler fBox.KeyPress, Sub(s, e) OnKeyPress(e)
            SetEditValue(False, True)
            OnPropertiesChanged()
        End Sub

        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(75, 19)
            End Get
        End Property

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "CheckEdit"
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemCheckEdit)
            End Get
        End Property

        Public Property Checked As Boolean
            Get
                Return CheckState = CheckState.Checked
            End Get
            Set(value As Boolean)
                EditValue = Properties.GetValue(IIf(value, CheckState.Checked, CheckState.Unchecked))
            End Set
        End Property

        Public Property CheckState As CheckState
            Get
                Return Properties.GetCheckState(EditValue)
            End Get
            Set(value As CheckState)
                EditValue = Properties.GetValue(value)
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return Properties.Caption
            End Get
            Set(value As String)
                If Properties IsNot Nothing Then Properties.Caption = value
            End Set
        End Property

        Public Sub Toggle()
            If MyBase.Properties.ReadOnly Then Exit Sub
            Checked = Not Checked
        End Sub

        Protected Overrides Sub OnEditValueChanged(ByVal e As EventArgs)
            MyBase.OnEditValueChanged(e)
            RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            RaiseEvent CheckStateChanged(Me, EventArgs.Empty)
            Dim p As RepositoryItemCheckEdit = TryCast(EventItem, RepositoryItemCheckEdit)
            If p IsNot Nothing Then
                p.RaiseCheckedChanged(Me, EventArgs.Empty)
                p.RaiseCheckStateChanged(Me, EventArgs.Empty)
            End If
        End Sub

        Protected Friend Overrides Sub UpdateDisplay()
            If fBox Is Nothing OrElse MyBase.Properties Is Nothing Then Exit Sub
            Dim st As CheckState = Properties.GetCheckState(EditValue)
            fUpdating = True
            Try
                fBox.ThreeState = st = CheckState.Indeterminate OrElse Properties.AllowGrayed
                fBox.CheckState = st
            Finally
                fUpdating = False
            End Try
        End Sub

        Private Sub Box_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs)
            If fUpdating Then Exit Sub
            If MyBase.Properties.ReadOnly Then
                UpdateDisplay()
                Exit Sub
            End If
            Dim st As CheckState = fBox.CheckState
            If st = CheckState.Indeterminate AndAlso Not Properties.AllowGrayed Then st = CheckState.Checked
            SetEditValue(Properties.GetValue(st), True)
        End Sub

        Protected Friend Overrides Sub OnPropertiesChanged()
            If fBox Is Nothing Then Exit Sub
            fBox.Text = Properties.Caption
            If Properties.Appearance.Font IsNot Nothing Then fBox.Font = Properties.Appearance.Font
            If Not Properties.Appearance.ForeColor.IsEmpty Then fBox.ForeColor = Properties.Appearance.ForeColor
            UpdateDisplay()
            MyBase.OnPropertiesChanged()
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            If fBox.CanFocus Then fBox.Focus()
        End Sub
    End Class

    ''' <summary>A group of radio buttons over Properties.Items; EditValue is the value of the chosen item.</summary>
    Public Class RadioGroup
        Inherits BaseEdit

        Private ReadOnly fPanel As New TableLayoutPanel
        Private ReadOnly fButtons As New List(Of RadioButton)
        Private fUpdating As Boolean
        Private fLastIndex As Integer = -1

        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            MyBase.New()
            fPanel.Dock = DockStyle.Fill
            fPanel.BackColor = Color.Transparent
            Controls.Add(fPanel)
            OnPropertiesChanged()
        End Sub

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "RadioGroup"
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return CType(MyBase.Properties, RepositoryItemRadioGroup)
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return Properties.Items.GetItemIndexByValue(EditValue)
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= Properties.Items.Count Then
                    EditValue = Nothing
                Else
                    EditValue = Properties.Items(value).Value
                End If
            End Set
        End Property

        Private Sub RebuildButtons()
            fPanel.SuspendLayout()
            For Each b In fButtons
                b.Dispose()
            Next
            fButtons.Clear()
            fPanel.Controls.Clear()
            fPanel.RowStyles.Clear()
            fPanel.ColumnStyles.Clear()
            Dim items As RadioGroupItemCollection = Properties.Items
            Dim cols As Integer = ColumnCount()
            fBuiltCols = cols
            Dim rows As Integer = Math.Max(1, CInt(Math.Ceiling(items.Count / cols)))
            fPanel.ColumnCount = cols
            fPanel.RowCount = rows
            For c As Integer = 1 To cols
                fPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0F / cols))
            Next
            For r As Integer = 1 To rows
                fPanel.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0F / rows))
            Next
            For i As Integer = 0 To items.Count - 1
                Dim rb As New RadioButton()
                rb.Text = items(i).Description
                rb.Enabled = items(i).Enabled
                rb.Tag = i
                rb.AutoCheck = False
                rb.Dock = DockStyle.Fill
                rb.BackColor = Color.Transparent
                If Properties.Appearance.Font IsNot Nothing Then rb.Font = Properties.Appearance.Font
                AddHandler rb.Click, AddressOf Radio_Click
                fButtons.Add(rb)
                fPanel.Controls.Add(rb, i Mod cols, i \ cols)
            Next
            fPanel.ResumeLayout()
        End Sub

        Private fBuiltCols As Integer

        ''' <summary>Properties.Columns, or (when 0) one column if the items fit one under another, else one row.</summary>
        Private Function ColumnCount() As Integer
            Dim n As Integer = Properties.Items.Count
            If Properties.Columns > 0 Then Return Properties.Columns
            If n = 0 OrElse Height >= n * 17 Then Return 1
            Return n
        End Function

        Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
            MyBase.OnSizeChanged(e)
            If fPanel IsNot Nothing AndAlso MyBase.Properties IsNot Nothing AndAlso ColumnCount() <> fBuiltCols Then
                RebuildButtons()
                UpdateDisplay()
            End If
        End Sub

        Private Sub Radio_Click(ByVal sender As Object, ByVal e As EventArgs)
            If MyBase.Properties.ReadOnly Then Exit Sub
            SelectedIndex = CInt(CType(sender, RadioButton).Tag)
            OnClick(e)
            EventItem.RaiseClick(Me, e)
        End Sub

        Protected Friend Overrides Sub UpdateDisplay()
            If fButtons Is Nothing OrElse MyBase.Properties Is Nothing Then Exit Sub
            Dim idx As Integer = SelectedIndex
            fUpdating = True
            Try
                For i As Integer = 0 To fButtons.Count - 1
                    fButtons(i).Checked = (i = idx)
                Next
            Finally
                fUpdating = False
            End Try
        End Sub

        Protected Overrides Sub OnEditValueChanged(ByVal e As EventArgs)
            MyBase.OnEditValueChanged(e)
            CheckIndexChanged()
        End Sub

        Private Sub CheckIndexChanged()
            Dim i As Integer = SelectedIndex
            If i = fLastIndex Then Exit Sub
            fLastIndex = i
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            Dim p As RepositoryItemRadioGroup = TryCast(EventItem, RepositoryItemRadioGroup)
            If p IsNot Nothing Then p.RaiseSelectedIndexChanged(Me, EventArgs.Empty)
        End Sub

        Protected Friend Overrides Sub OnPropertiesChanged()
            If fPanel Is Nothing OrElse MyBase.Properties Is Nothing Then Exit Sub
            If fButtons.Count <> Properties.Items.Count OrElse Not fButtons.Select(Function(b) b.Text).SequenceEqual(Properties.Items.Select(Function(it) it.Description)) Then RebuildButtons()
            If Properties.Appearance.Options.UseBackColor AndAlso Not Properties.Appearance.BackColor.IsEmpty Then BackColor = Properties.Appearance.BackColor
            UpdateDisplay()
            fLastIndex = SelectedIndex
            MyBase.OnPropertiesChanged()
        End Sub
    End Class

    ''' <summary>Shows an image: EditValue is an Image (or the bytes of one).</summary>
    Public Class PictureEdit
        Inherits BaseEdit

        Private ReadOnly fBox As New PictureBox

        ''' <summary>
        ''' No context menu is attached to the picture, so there is no load, save, cut, copy or
        ''' paste from a menu here, unlike the DevExpress PictureEdit, which offers such a menu by
        ''' default.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            fBox.Dock = DockStyle.Fill
            fBox.BackColor = Color.Transparent
            Controls.Add(fBox)
            AddHandler fBox.Click, Sub(s, e)
                                       OnClick(e)
                                       EventItem.RaiseClick(Me, e)
                                   End Sub
            AddHandler fBox.DoubleClick, Sub(s, e)
                                             OnDoubleClick(e)
                                             EventItem.RaiseDoubleClick(Me, e)
                                         End Sub
            AddHandler fBox.MouseUp, Sub(s, e) OnMouseUp(e)
            AddHandler fBox.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler fBox.MouseMove, Sub(s, e) OnMouseMove(e)
            OnPropertiesChanged()
        End Sub

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "PictureEdit"
            End Get
        End Property

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemPictureEdit)
            End Get
        End Property

        Public Property Image As Image
            Get
                Return fBox.Image
            End Get
            Set(value As Image)
                EditValue = value
            End Set
        End Property

        Protected Friend Overrides Sub UpdateDisplay()
            If fBox Is Nothing Then Exit Sub
            Dim v As Object = EditValue
            If TypeOf v Is Image Then
                fBox.Image = CType(v, Image)
            ElseIf TypeOf v Is Byte() Then
                Try
                    fBox.Image = Image.FromStream(New IO.MemoryStream(CType(v, Byte())))
                Catch ex As Exception
                    fBox.Image = Nothing
                End Try
            Else
                fBox.Image = Nothing
            End If
        End Sub

        Protected Friend Overrides Sub OnPropertiesChanged()
            If fBox Is Nothing Then Exit Sub
            Select Case Properties.SizeMode
                Case PictureSizeMode.Stretch, PictureSizeMode.StretchHorizontal, PictureSizeMode.StretchVertical
                    fBox.SizeMode = PictureBoxSizeMode.StretchImage
                ' Squeeze maps to WinForms Zoom, so a small image is enlarged to fill the box. The
                ' DevExpress Squeeze mode only shrinks images larger than the control and shows
                ' smaller ones at their own size.
                Case PictureSizeMode.Zoom, PictureSizeMode.Squeeze
                    fBox.SizeMode = PictureBoxSizeMode.Zoom
                Case Else
                    fBox.SizeMode = PictureBoxSizeMode.CenterImage
            End Select
            If Properties.Appearance.Options.UseBackColor AndAlso Not Properties.Appearance.BackColor.IsEmpty Then BackColor = Properties.Appearance.BackColor
            MyBase.OnPropertiesChanged()
        End Sub
    End Class

#End Region

End Namespace
