' Stand-in for DevExpress.XtraEditors.Controls, .Mask, .DXErrorProvider, .ViewInfo, .Drawing and .Registrator (editor buttons, items, event args, enums, editor registry) of the DevExpress WinForms suite.
Imports System.Collections.ObjectModel

Namespace DevExpress.XtraEditors.Controls

    Public Enum BorderStyles
        [Default] = 0
        NoBorder = 1
        Simple = 2
        Flat = 3
        HotFlat = 4
        UltraFlat = 5
        Style3D = 6
        Office2003 = 7
    End Enum

    Public Enum ButtonPredefines
        Glyph = 0
        Close = 1
        Right = 2
        Left = 3
        Up = 4
        Down = 5
        OK = 6
        Ellipsis = 7
        Combo = 8
        SpinUp = 9
        SpinDown = 10
        SpinRight = 11
        SpinLeft = 12
        Plus = 13
        Minus = 14
        Redo = 15
        Undo = 16
        Delete = 17
        Search = 18
        Clear = 19
        Separator = 20
        DropDown = 21
    End Enum

    Public Enum TextEditStyles
        Standard = 0
        DisableTextEditor = 1
        HideTextEditor = 2
    End Enum

    Public Enum SearchMode
        OnlyInPopup = 0
        AutoComplete = 1
        AutoFilter = 2
        AutoSearch = 3
    End Enum

    Public Enum ExceptionMode
        DisplayError = 0
        ThrowException = 1
        NoAction = 2
        Ignore = 3
    End Enum

    Public Enum PictureSizeMode
        Clip = 0
        Stretch = 1
        Zoom = 2
        Squeeze = 3
        StretchHorizontal = 4
        StretchVertical = 5
    End Enum

    Public Enum StyleIndeterminate
        Grayed = 0
        Checked = 1
        Inactive = 2
        Unchecked = 3
    End Enum

    Public Enum CheckStyles
        Standard = 0
        Radio = 1
    End Enum

    ''' <summary>A button shown inside an editor (drop-down arrow, "..." etc.).</summary>
    Public Class EditorButton
        Private fCaption As String = ""
        Private fVisible As Boolean = True
        Private fEnabled As Boolean = True

        Friend Event Changed As EventHandler

        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub

        Public Sub New(ByVal kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        Public Sub New(ByVal kind As ButtonPredefines, ByVal caption As String, ByVal width As Integer, ByVal enabled As Boolean,
                       ByVal visible As Boolean, ByVal isLeft As Boolean, ByVal imageLocation As DevExpress.XtraEditors.ImageLocation,
                       ByVal image As Image, ByVal shortcut As DevExpress.Utils.KeyShortcut,
                       ByVal appearance As DevExpress.Utils.AppearanceObject, ByVal toolTip As String, ByVal tag As Object,
                       ByVal superTip As Object, ByVal enableImageTransparency As Boolean)
            Me.Kind = kind
            fCaption = IIf(caption Is Nothing, "", caption)
            Me.Width = width
            fEnabled = enabled
            fVisible = visible
            Me.IsLeft = isLeft
            Me.ImageLocation = imageLocation
            Me.Image = image
            Me.Shortcut = shortcut
            Me.ToolTip = toolTip
            Me.Tag = tag
            Me.SuperTip = superTip
            Me.EnableImageTransparency = enableImageTransparency
            If appearance IsNot Nothing Then Me.Appearance.Assign(appearance)
        End Sub

        Public Property Kind As ButtonPredefines

        Public Property Caption As String
            Get
                Return fCaption
            End Get
            Set(value As String)
                fCaption = IIf(value Is Nothing, "", value)
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return fVisible
            End Get
            Set(value As Boolean)
                fVisible = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return fEnabled
            End Get
            Set(value As Boolean)
                fEnabled = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Width As Integer = -1
        Public Property IsLeft As Boolean
        Public Property ImageLocation As DevExpress.XtraEditors.ImageLocation
        Public Property Image As Image
        Public Property Shortcut As DevExpress.Utils.KeyShortcut
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public Property ToolTip As String = ""
        Public Property Tag As Object
        Public Property SuperTip As Object
        Public Property EnableImageTransparency As Boolean
        Public Property IsDefaultButton As Boolean

        ''' <summary>True for the button an editor starts with; a designer's AddRange replaces it.</summary>
        Friend fAutoDefault As Boolean

        Friend fIndex As Integer = -1

        Public Function Clone() As EditorButton
            Dim b As EditorButton = CType(MemberwiseClone(), EditorButton)
            b.ChangedEvent = Nothing
            b.fIndex = -1
            Return b
        End Function
        ''' <summary>Position of the button in its editor's Buttons collection (-1 when in none).</summary>
        Public ReadOnly Property Index As Integer
            Get
                Return fIndex
            End Get
        End Property
    End Class

    ''' <summary>The buttons of an editor.</summary>
    Public Class EditorButtonCollection
        Inherits Collection(Of EditorButton)

        Public Event CollectionChanged As EventHandler

        Public Sub AddRange(ByVal buttons As EditorButton())
            If buttons Is Nothing Then Exit Sub
            For i As Integer = Count - 1 To 0 Step -1
                If Items(i).fAutoDefault Then RemoveAt(i)
            Next
            For Each b In buttons
                Add(b)
            Next
        End Sub

        ''' <summary>Replaces the buttons with copies of source's buttons.</summary>
        Public Sub Assign(ByVal source As EditorButtonCollection)
            Clear()
            If source Is Nothing Then Exit Sub
            For Each b In source
                Add(b.Clone())
            Next
        End Sub

        Private Sub Renumber()
            For i As Integer = 0 To Count - 1
                Items(i).fIndex = i
            Next
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub Button_Changed(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As EditorButton)
            MyBase.InsertItem(index, item)
            AddHandler item.Changed, AddressOf Button_Changed
            Renumber()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            RemoveHandler Items(index).Changed, AddressOf Button_Changed
            Items(index).fIndex = -1
            MyBase.RemoveItem(index)
            Renumber()
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As EditorButton)
            RemoveHandler Items(index).Changed, AddressOf Button_Changed
            MyBase.SetItem(index, item)
            AddHandler item.Changed, AddressOf Button_Changed
            Renumber()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each b In Items
                RemoveHandler b.Changed, AddressOf Button_Changed
                b.fIndex = -1
            Next
            MyBase.ClearItems()
            Renumber()
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public Sub New(ByVal button As EditorButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As EditorButton
    End Class

    Public Delegate Sub ButtonPressedEventHandler(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)

    ''' <summary>Raised when text typed into a lookup matches no row.</summary>
    Public Class ProcessNewValueEventArgs
        Inherits EventArgs
        Public Sub New(ByVal displayValue As Object)
            Me.DisplayValue = displayValue
        End Sub
        Public Property DisplayValue As Object
        Public Property Handled As Boolean
    End Class

    Public Delegate Sub ProcessNewValueEventHandler(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs)

    Public Class ItemCheckEventArgs
        Inherits EventArgs
        Public Sub New(ByVal index As Integer, ByVal state As CheckState)
            Me.Index = index
            Me.State = state
        End Sub
        Public ReadOnly Property Index As Integer
        Public ReadOnly Property State As CheckState
    End Class

    Public Delegate Sub ItemCheckEventHandler(ByVal sender As Object, ByVal e As ItemCheckEventArgs)

    ''' <summary>Value being validated by an in-place editor (the handler may replace it or refuse it).</summary>
    Public Class BaseContainerValidateEditorEventArgs
        Inherits EventArgs
        Public Sub New(ByVal value As Object)
            Me.Value = value
        End Sub
        Public Property Value As Object
        Public Property Valid As Boolean = True
        Public Property ErrorText As String = ""
    End Class

    Public Delegate Sub BaseContainerValidateEditorEventHandler(ByVal sender As Object, ByVal e As BaseContainerValidateEditorEventArgs)

    Public Class ChangingEventArgs
        Inherits CancelEventArgs
        Public Sub New(ByVal oldValue As Object, ByVal newValue As Object)
            Me.OldValue = oldValue
            Me.NewValue = newValue
        End Sub
        Public ReadOnly Property OldValue As Object
        Public Property NewValue As Object
    End Class

    Public Delegate Sub ChangingEventHandler(ByVal sender As Object, ByVal e As ChangingEventArgs)

    ''' <summary>A collection that tells its owner when it changes.</summary>
    Public Class NotifyingCollection(Of T)
        Inherits Collection(Of T)

        Public Event CollectionChanged As EventHandler
        Private fUpdating As Integer

        Public Sub AddRange(ByVal values As T())
            If values Is Nothing Then Exit Sub
            BeginUpdate()
            Try
                For Each v In values
                    Add(v)
                Next
            Finally
                EndUpdate()
            End Try
        End Sub

        Public Sub BeginUpdate()
            fUpdating += 1
        End Sub

        Public Sub EndUpdate()
            fUpdating = Math.Max(0, fUpdating - 1)
            OnChanged()
        End Sub

        Protected Sub OnChanged()
            If fUpdating = 0 Then RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            MyBase.InsertItem(index, item)
            OnChanged()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            OnChanged()
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As T)
            MyBase.SetItem(index, item)
            OnChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            OnChanged()
        End Sub
    End Class

    ''' <summary>Items of a ComboBoxEdit.</summary>
    Public Class ComboBoxItemCollection
        Inherits NotifyingCollection(Of Object)

        Public Overloads Function Add(ByVal item As Object) As Integer
            MyBase.Add(item)
            Return Count - 1
        End Function
    End Class

    Public Class RadioGroupItem
        Public Sub New()
        End Sub
        Public Sub New(ByVal value As Object, ByVal description As String)
            Me.Value = value
            Me.Description = description
        End Sub
        Public Sub New(ByVal value As Object, ByVal description As String, ByVal enabled As Boolean)
            Me.New(value, description)
            Me.Enabled = enabled
        End Sub
        Public Property Value As Object
        Public Property Description As String = ""
        Public Property Enabled As Boolean = True
        Public Property Tag As Object
    End Class

    Public Class RadioGroupItemCollection
        Inherits NotifyingCollection(Of RadioGroupItem)

        Public Function GetItemIndexByValue(ByVal value As Object) As Integer
            For i As Integer = 0 To Count - 1
                If ValuesEqual(Items(i).Value, value) Then Return i
            Next
            Return -1
        End Function

        Friend Shared Function ValuesEqual(ByVal a As Object, ByVal b As Object) As Boolean
            If a Is Nothing OrElse a Is DBNull.Value Then Return b Is Nothing OrElse b Is DBNull.Value
            If b Is Nothing OrElse b Is DBNull.Value Then Return False
            If Object.Equals(a, b) Then Return True
            If DevExpress.Utils.FormatInfo.IsNumericValue(a) AndAlso DevExpress.Utils.FormatInfo.IsNumericValue(b) Then
                Return Convert.ToDecimal(a) = Convert.ToDecimal(b)
            End If
            Return String.Equals(Convert.ToString(a), Convert.ToString(b))
        End Function
    End Class

    Public Class ImageComboBoxItem
        Public Sub New()
        End Sub
        Public Sub New(ByVal value As Object)
            Me.New(Convert.ToString(value), value, -1)
        End Sub
        Public Sub New(ByVal description As String, ByVal value As Object)
            Me.New(description, value, -1)
        End Sub
        Public Sub New(ByVal description As String, ByVal value As Object, ByVal imageIndex As Integer)
            Me.Description = description
            Me.Value = value
            Me.ImageIndex = imageIndex
        End Sub
        Public Property Description As String = ""
        Public Property Value As Object
        Public Property ImageIndex As Integer = -1
        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class

    Public Class ImageComboBoxItemCollection
        Inherits NotifyingCollection(Of ImageComboBoxItem)

        Public Function GetItem(ByVal value As Object) As ImageComboBoxItem
            For Each it In Items
                If RadioGroupItemCollection.ValuesEqual(it.Value, value) Then Return it
            Next
            Return Nothing
        End Function
    End Class

    ''' <summary>A column shown in a lookup's drop-down.</summary>
    Public Class LookUpColumnInfo
        Public Sub New()
        End Sub
        Public Sub New(ByVal fieldName As String)
            Me.New(fieldName, fieldName, 0)
        End Sub
        Public Sub New(ByVal fieldName As String, ByVal caption As String)
            Me.New(fieldName, caption, 0)
        End Sub
        Public Sub New(ByVal fieldName As String, ByVal caption As String, ByVal width As Integer)
            Me.FieldName = fieldName
            Me.Caption = caption
            Me.Width = width
        End Sub
        Public Sub New(ByVal fieldName As String, ByVal width As Integer)
            Me.New(fieldName, fieldName, width)
        End Sub
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Width As Integer
        Public Property Visible As Boolean = True
        Public Property FormatType As DevExpress.Utils.FormatType
        Public Property FormatString As String = ""
        Public Property Alignment As DevExpress.Utils.HorzAlignment
    End Class

    Public Class LookUpColumnInfoCollection
        Inherits NotifyingCollection(Of LookUpColumnInfo)

        Default Public Overloads ReadOnly Property Item(ByVal fieldName As String) As LookUpColumnInfo
            Get
                For Each c In Items
                    If String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
                Next
                Return Nothing
            End Get
        End Property

        Public ReadOnly Property VisibleCount As Integer
            Get
                Return Items.Where(Function(c) c.Visible).Count()
            End Get
        End Property
    End Class

    ''' <summary>An item of a CheckedListBoxControl.</summary>
    Public Class CheckedListBoxItem
        Private fCheckState As CheckState = CheckState.Unchecked
        Friend Owner As CheckedListBoxItemCollection

        Public Sub New()
        End Sub
        Public Sub New(ByVal value As Object)
            Me.New(value, Nothing, CheckState.Unchecked, True)
        End Sub
        Public Sub New(ByVal value As Object, ByVal isChecked As Boolean)
            Me.New(value, Nothing, IIf(isChecked, CheckState.Checked, CheckState.Unchecked), True)
        End Sub
        Public Sub New(ByVal value As Object, ByVal description As String)
            Me.New(value, description, CheckState.Unchecked, True)
        End Sub
        Public Sub New(ByVal value As Object, ByVal description As String, ByVal checkState As CheckState)
            Me.New(value, description, checkState, True)
        End Sub
        Public Sub New(ByVal value As Object, ByVal description As String, ByVal checkState As CheckState, ByVal enabled As Boolean)
            Me.Value = value
            Me.Description = description
            fCheckState = checkState
            Me.Enabled = enabled
        End Sub

        Public Property Value As Object
        Public Property Description As String
        Public Property Enabled As Boolean = True
        Public Property Tag As Object

        Public Property CheckState As CheckState
            Get
                Return fCheckState
            End Get
            Set(value As CheckState)
                If fCheckState = value Then Exit Property
                fCheckState = value
                If Owner IsNot Nothing Then Owner.ItemCheckChanged(Me)
            End Set
        End Property

        Public Overrides Function ToString() As String
            If Description IsNot Nothing Then Return Description
            Return Convert.ToString(Value)
        End Function
    End Class

    Public Class CheckedListBoxItemCollection
        Inherits NotifyingCollection(Of CheckedListBoxItem)

        Friend Event ItemCheckStateChanged(ByVal item As CheckedListBoxItem)

        Public Overloads Function Add(ByVal value As Object) As Integer
            If TypeOf value Is CheckedListBoxItem Then
                MyBase.Add(CType(value, CheckedListBoxItem))
            Else
                MyBase.Add(New CheckedListBoxItem(value))
            End If
            Return Count - 1
        End Function

        Public Overloads Function Add(ByVal value As Object, ByVal isChecked As Boolean) As Integer
            MyBase.Add(New CheckedListBoxItem(value, isChecked))
            Return Count - 1
        End Function

        Public Overloads Function Add(ByVal value As Object, ByVal description As String) As Integer
            MyBase.Add(New CheckedListBoxItem(value, description))
            Return Count - 1
        End Function

        Public Overloads Function Add(ByVal value As Object, ByVal description As String, ByVal checkState As CheckState, ByVal enabled As Boolean) As Integer
            MyBase.Add(New CheckedListBoxItem(value, description, checkState, enabled))
            Return Count - 1
        End Function

        Public Overloads Function Add(ByVal value As Object, ByVal checkState As CheckState, ByVal enabled As Boolean) As Integer
            MyBase.Add(New CheckedListBoxItem(value, Nothing, checkState, enabled))
            Return Count - 1
        End Function

        Friend Sub ItemCheckChanged(ByVal item As CheckedListBoxItem)
            RaiseEvent ItemCheckStateChanged(item)
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As CheckedListBoxItem)
            item.Owner = Me
            MyBase.InsertItem(index, item)
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As CheckedListBoxItem)
            item.Owner = Me
            MyBase.SetItem(index, item)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Mask

    Public Enum MaskType
        None = 0
        DateTime = 1
        DateTimeAdvancingCaret = 2
        Numeric = 3
        RegEx = 4
        Regular = 5
        Simple = 6
        Custom = 7
    End Enum

    ''' <summary>Input mask settings of an editor (kept; EditMask serves as a display format when asked to).</summary>
    Public Class MaskProperties
        Public Property EditMask As String = ""
        Public Property MaskType As MaskType = MaskType.None
        Public Property UseMaskAsDisplayFormat As Boolean
        Public Property IgnoreMaskBlank As Boolean = True
        Public Property SaveLiteral As Boolean = True
        Public Property ShowPlaceHolders As Boolean = True
        Public Property PlaceHolder As Char = "_"c
        Public Property BeepOnError As Boolean
        Public Property AutoComplete As Object

        ''' <summary>
        ''' Assign copies only EditMask, MaskType and UseMaskAsDisplayFormat in this stub. The other
        ''' mask settings (PlaceHolder, SaveLiteral, ShowPlaceHolders, IgnoreMaskBlank, BeepOnError,
        ''' AutoComplete) keep their current values, unlike DevExpress, where Assign copies the full
        ''' mask settings.
        ''' </summary>
        Public Sub Assign(ByVal source As MaskProperties)
            If source Is Nothing Then Exit Sub
            EditMask = source.EditMask
            MaskType = source.MaskType
            UseMaskAsDisplayFormat = source.UseMaskAsDisplayFormat
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.DXErrorProvider

    Public Enum ErrorType
        None = 0
        [Default] = 1
        Information = 2
        Warning = 3
        Critical = 4
        User1 = 5
        User2 = 6
        User3 = 7
        User4 = 8
        User5 = 9
        User6 = 10
        User7 = 11
        User8 = 12
        User9 = 13
    End Enum

End Namespace

Namespace DevExpress.XtraEditors.ViewInfo

    Public Class BaseEditViewInfo
    End Class

    Public Class TextEditViewInfo
        Inherits BaseEditViewInfo
    End Class

    Public Class ButtonEditViewInfo
        Inherits TextEditViewInfo
    End Class

    Public Class PopupBaseEditViewInfo
        Inherits ButtonEditViewInfo
    End Class

    Public Class LookUpEditViewInfo
        Inherits PopupBaseEditViewInfo
    End Class

    Public Class ColorEditViewInfo
        Inherits PopupBaseEditViewInfo
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Drawing

    Public Class BaseEditPainter
    End Class

    Public Class TextEditPainter
        Inherits BaseEditPainter
    End Class

    Public Class ButtonEditPainter
        Inherits TextEditPainter
    End Class

    Public Class ColorEditPainter
        Inherits ButtonEditPainter
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Registrator

    ''' <summary>Marks a repository item class with the name of its shared registering method.</summary>
    <AttributeUsage(AttributeTargets.Class)>
    Public Class UserRepositoryItemAttribute
        Inherits Attribute
        Public Sub New(ByVal registerMethodName As String)
            Me.RegisterMethodName = registerMethodName
        End Sub
        Public ReadOnly Property RegisterMethodName As String
    End Class

    ''' <summary>An editor kind: its name, editor control type and repository item type.</summary>
    Public Class EditorClassInfo
        Public Sub New(ByVal name As String, ByVal editorType As Type, ByVal propertiesType As Type, ByVal viewInfoType As Type,
                       ByVal painter As DevExpress.XtraEditors.Drawing.BaseEditPainter, ByVal designTimeVisible As Boolean)
            Me.Name = name
            Me.EditorType = editorType
            Me.PropertiesType = propertiesType
            Me.ViewInfoType = viewInfoType
            Me.Painter = painter
            Me.DesignTimeVisible = designTimeVisible
        End Sub
        Public ReadOnly Property Name As String
        Public ReadOnly Property EditorType As Type
        Public ReadOnly Property PropertiesType As Type
        Public ReadOnly Property ViewInfoType As Type
        Public ReadOnly Property Painter As DevExpress.XtraEditors.Drawing.BaseEditPainter
        Public ReadOnly Property DesignTimeVisible As Boolean

        Public Function CreateEditor() As DevExpress.XtraEditors.BaseEdit
            Return CType(Activator.CreateInstance(EditorType), DevExpress.XtraEditors.BaseEdit)
        End Function

        Public Function CreateRepositoryItem() As DevExpress.XtraEditors.Repository.RepositoryItem
            Return CType(Activator.CreateInstance(PropertiesType), DevExpress.XtraEditors.Repository.RepositoryItem)
        End Function
    End Class

    ''' <summary>Editor kinds by name; registering a name again replaces the earlier entry.</summary>
    Public Class EditorClassInfoCollection
        Inherits Collection(Of EditorClassInfo)

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As EditorClassInfo
            Get
                SyncLock Me
                    For Each ci In Items
                        If String.Equals(ci.Name, name, StringComparison.Ordinal) Then Return ci
                    Next
                End SyncLock
                Return Nothing
            End Get
        End Property

        Public Function Contains(ByVal name As String) As Boolean
            Return Item(name) IsNot Nothing
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As EditorClassInfo)
            If item Is Nothing Then Exit Sub
            SyncLock Me
                For i As Integer = Count - 1 To 0 Step -1
                    If String.Equals(Items(i).Name, item.Name, StringComparison.Ordinal) Then
                        MyBase.RemoveItem(i)
                        If i < index Then index -= 1
                    End If
                Next
                MyBase.InsertItem(Math.Min(index, Count), item)
            End SyncLock
        End Sub
    End Class

    Public Class EditorRegistrationInfo
        Private Shared ReadOnly fDefault As New EditorRegistrationInfo()
        Private ReadOnly fEditors As New EditorClassInfoCollection()

        ''' <summary>
        ''' The default registry here lists only these thirteen editor kinds. The DevExpress default
        ''' registry also registers its other editors, such as CalcEdit and HyperLinkEdit, so
        ''' looking those names up gives Nothing in this stub.
        ''' </summary>
        Public Sub New()
            Reg("TextEdit", GetType(DevExpress.XtraEditors.TextEdit), GetType(DevExpress.XtraEditors.Repository.RepositoryItemTextEdit))
            Reg("MemoEdit", GetType(DevExpress.XtraEditors.MemoEdit), GetType(DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit))
            Reg("ButtonEdit", GetType(DevExpress.XtraEditors.ButtonEdit), GetType(DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit))
            Reg("ComboBoxEdit", GetType(DevExpress.XtraEditors.ComboBoxEdit), GetType(DevExpress.XtraEditors.Repository.RepositoryItemComboBox))
            Reg("ImageComboBoxEdit", GetType(DevExpress.XtraEditors.ImageComboBoxEdit), GetType(DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox))
            Reg("LookUpEdit", GetType(DevExpress.XtraEditors.LookUpEdit), GetType(DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit))
            Reg("SpinEdit", GetType(DevExpress.XtraEditors.SpinEdit), GetType(DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit))
            Reg("DateEdit", GetType(DevExpress.XtraEditors.DateEdit), GetType(DevExpress.XtraEditors.Repository.RepositoryItemDateEdit))
            Reg("TimeEdit", GetType(DevExpress.XtraEditors.TimeEdit), GetType(DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit))
            Reg("ColorEdit", GetType(DevExpress.XtraEditors.ColorEdit), GetType(DevExpress.XtraEditors.Repository.RepositoryItemColorEdit))
            Reg("CheckEdit", GetType(DevExpress.XtraEditors.CheckEdit), GetType(DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit))
            Reg("RadioGroup", GetType(DevExpress.XtraEditors.RadioGroup), GetType(DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup))
            Reg("PictureEdit", GetType(DevExpress.XtraEditors.PictureEdit), GetType(DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit))
        End Sub

        Private Sub Reg(ByVal name As String, ByVal editorType As Type, ByVal itemType As Type)
            ' Each entry is registered with Nothing for its view-info type and painter. DevExpress
            ' registers a view-info type and a painter with every editor kind.
            fEditors.Add(New EditorClassInfo(name, editorType, itemType, Nothing, Nothing, True))
        End Sub

        Public Shared ReadOnly Property [Default] As EditorRegistrationInfo
            Get
                Return fDefault
            End Get
        End Property

        Public ReadOnly Property Editors As EditorClassInfoCollection
            Get
                Return fEditors
            End Get
        End Property
    End Class

End Namespace
