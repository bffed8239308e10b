' Stand-in for DevExpress.XtraEditors.Repository of the DevExpress WinForms suite: repository items (editor settings shared by standalone editors and grid columns).
Imports System.Reflection
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Registrator

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Settings of an editor kind. A standalone editor holds one as its Properties; a grid column
    ''' holds one as ColumnEdit and asks it for display texts (GetDisplayText) and in-place editors (CreateEditor).</summary>
    <ToolboxItem(False)>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize

        Friend fOwnerEdit As BaseEdit
        Private fInit As Integer
        Private fReadOnly As Boolean
        Private fEnabled As Boolean = True
        Private fNullText As String = ""
        Private ReadOnly fAppearance As New AppearanceObject
        Private ReadOnly fAppearanceDisabled As New AppearanceObject
        Private ReadOnly fAppearanceFocused As New AppearanceObject
        Private ReadOnly fAppearanceReadOnly As New AppearanceObject
        Private ReadOnly fDisplayFormat As New FormatInfo
        Private ReadOnly fEditFormat As New FormatInfo

        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler
        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler
        Public Event Enter As EventHandler
        Public Event Leave As EventHandler
        Public Event Validating As CancelEventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event KeyPress As KeyPressEventHandler

        Public Sub New()
            ' Only four of the five appearance and format parts are hooked here:
            ' AppearanceDisabled is left out, so changing it does not notify the owner editor in
            ' this stub. In DevExpress, a change to any appearance of the item, AppearanceDisabled
            ' included, does reach the editor.
            AddHandler fAppearance.Changed, AddressOf Part_Changed
            AddHandler fAppearanceFocused.Changed, AddressOf Part_Changed
            AddHandler fAppearanceReadOnly.Changed, AddressOf Part_Changed
            AddHandler fDisplayFormat.Changed, AddressOf Part_Changed
            AddHandler fEditFormat.Changed, AddressOf Part_Changed
        End Sub

        Private Sub Part_Changed(ByVal sender As Object, ByVal e As EventArgs)
            OnPropertiesChanged()
        End Sub

        ''' <summary>The editor control these settings belong to (Nothing for a grid's repository item).</summary>
        Public ReadOnly Property OwnerEdit As BaseEdit
            Get
                Return fOwnerEdit
            End Get
        End Property

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property AutoHeight As Boolean = True
        Public Property BorderStyle As BorderStyles = BorderStyles.Default
        Public Property AllowFocused As Boolean = True
        Public Property AccessibleName As String

        Public Property [ReadOnly] As Boolean
            Get
                Return fReadOnly
            End Get
            Set(value As Boolean)
                If fReadOnly = value Then Exit Property
                fReadOnly = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return fEnabled
            End Get
            Set(value As Boolean)
                fEnabled = value
                OnPropertiesChanged()
            End Set
        End Property

        ''' <summary>Text shown for an empty value.</summary>
        Public Property NullText As String
            Get
                Return fNullText
            End Get
            Set(value As String)
                fNullText = IIf(value Is Nothing, "", value)
                OnPropertiesChanged()
            End Set
        End Property

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return fAppearance
            End Get
        End Property

        Public ReadOnly Property AppearanceDisabled As AppearanceObject
            Get
                Return fAppearanceDisabled
            End Get
        End Property

        Public ReadOnly Property AppearanceFocused As AppearanceObject
            Get
                Return fAppearanceFocused
            End Get
        End Property

        Public ReadOnly Property AppearanceReadOnly As AppearanceObject
            Get
                Return fAppearanceReadOnly
            End Get
        End Property

        Public ReadOnly Property DisplayFormat As FormatInfo
            Get
                Return fDisplayFormat
            End Get
        End Property

        Public ReadOnly Property EditFormat As FormatInfo
            Get
                Return fEditFormat
            End Get
        End Property

        ''' <summary>Name under which the editor kind is registered (EditorRegistrationInfo).</summary>
        Public Overridable ReadOnly Property EditorTypeName As String
            Get
                Return "TextEdit"
            End Get
        End Property

        ''' <summary>Creates the editor registered under EditorTypeName, gives it these settings and makes it
        ''' raise this item's events.</summary>
        Public Overridable Function CreateEditor() As BaseEdit
            Dim ci As EditorClassInfo = EditorRegistrationInfo.Default.Editors(EditorTypeName)
            Dim ed As BaseEdit = Nothing
            If ci IsNot Nothing AndAlso ci.EditorType IsNot Nothing Then ed = ci.CreateEditor()
            If ed Is Nothing Then ed = New TextEdit()
            ed.fOwnerItem = Me
            ed.Properties.Assign(Me)
            Return ed
        End Function

        ''' <summary>Display text of a value: DisplayFormat applied; NullText for an empty value.</summary>
        Public Overridable Function GetDisplayText(ByVal value As Object) As String
            If value Is Nothing OrElse value Is DBNull.Value Then Return fNullText
            Return fDisplayFormat.GetDisplayText(value)
        End Function

        Public Overridable Function GetDisplayText(ByVal format As FormatInfo, ByVal value As Object) As String
            If format Is Nothing OrElse format.IsEmpty Then Return GetDisplayText(value)
            If value Is Nothing OrElse value Is DBNull.Value Then Return fNullText
            Return format.GetDisplayText(value)
        End Function

        ''' <summary>Copies the settings of item (same kind or a more derived kind): plain values by value,
        ''' appearances/formats/collections by content. Event handlers and the owner editor are not copied.</summary>
        Public Overridable Sub Assign(ByVal item As RepositoryItem)
            If item Is Nothing OrElse item Is Me Then Exit Sub
            BeginUpdate()
            Try
                Dim t As Type = Me.GetType()
                Do While t IsNot Nothing AndAlso GetType(RepositoryItem).IsAssignableFrom(t)
                    If t.IsInstanceOfType(item) Then
                        For Each f In t.GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
                            CopyField(f, item)
                        Next
                    End If
                    t = t.BaseType
                Loop
            Finally
                EndUpdate()
            End Try
        End Sub

        Private Sub CopyField(ByVal f As FieldInfo, ByVal item As RepositoryItem)
            If f.Name = "fOwnerEdit" OrElse f.Name = "fInit" OrElse f.Name.StartsWith("fKeyCache") Then Exit Sub
            If GetType([Delegate]).IsAssignableFrom(f.FieldType) Then Exit Sub
            Dim src As Object = f.GetValue(item)
            Dim dst As Object = f.GetValue(Me)
            If TypeOf dst Is EditorButtonCollection Then
                CType(dst, EditorButtonCollection).Assign(CType(src, EditorButtonCollection))
            ElseIf TypeOf dst Is AppearanceObject Then
                CType(dst, AppearanceObject).Assign(CType(src, AppearanceObject))
            ElseIf TypeOf dst Is FormatInfo Then
                CType(dst, FormatInfo).Assign(CType(src, FormatInfo))
            ElseIf TypeOf dst Is DevExpress.XtraEditors.Mask.MaskProperties Then
                CType(dst, DevExpress.XtraEditors.Mask.MaskProperties).Assign(CType(src, DevExpress.XtraEditors.Mask.MaskProperties))
            ElseIf TypeOf dst Is IList AndAlso TypeOf src Is IList AndAlso Not f.FieldType.IsArray AndAlso f.IsInitOnly Then
                Dim dl As IList = CType(dst, IList)
                dl.Clear()
                For Each o In CType(src, IList)
                    dl.Add(o)
                Next
            ElseIf f.IsInitOnly AndAlso dst IsNot Nothing AndAlso Not f.FieldType.IsValueType AndAlso Not TypeOf dst Is String Then
                ' a sub-object owned by this item: keep it
            Else
                f.SetValue(Me, src)
            End If
        End Sub

        ''' <summary>Tells the owner editor that a setting changed (deferred while initializing).</summary>
        Protected Friend Sub OnPropertiesChanged()
            If fInit > 0 Then Exit Sub
            If fOwnerEdit IsNot Nothing Then fOwnerEdit.OnPropertiesChanged()
        End Sub

        Public ReadOnly Property IsLoading As Boolean
            Get
                Return fInit > 0
            End Get
        End Property

        Public Sub BeginUpdate()
            fInit += 1
        End Sub

        Public Sub EndUpdate()
            fInit = Math.Max(0, fInit - 1)
            OnPropertiesChanged()
        End Sub

        Public Sub CancelUpdate()
            fInit = Math.Max(0, fInit - 1)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            BeginUpdate()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            EndUpdate()
        End Sub

        Public Sub RaiseEditValueChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent EditValueChanged(sender, e)
        End Sub

        Public Sub RaiseEditValueChanging(ByVal sender As Object, ByVal e As ChangingEventArgs)
            RaiseEvent EditValueChanging(sender, e)
        End Sub

        Public Sub RaiseClick(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Click(sender, e)
        End Sub

        Public Sub RaiseDoubleClick(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent DoubleClick(sender, e)
        End Sub

        Public Sub RaiseEnter(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Enter(sender, e)
        End Sub

        Public Sub RaiseLeave(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Leave(sender, e)
        End Sub

        Public Sub RaiseValidating(ByVal sender As Object, ByVal e As CancelEventArgs)
            RaiseEvent Validating(sender, e)
        End Sub

        Public Sub RaiseKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            RaiseEvent KeyDown(sender, e)
        End Sub

        Public Sub RaiseKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
            RaiseEvent KeyPress(sender, e)
        End Sub

        Public Overrides Function ToString() As String
            Return IIf(String.IsNullOrEmpty(Name), MyBase.ToString(), Name)
        End Function
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Private fMaxLength As Integer
        Private fPasswordChar As Char = ChrW(0)
        Private fCharacterCasing As CharacterCasing = CharacterCasing.Normal
        Private ReadOnly fMask As New DevExpress.XtraEditors.Mask.MaskProperties

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "TextEdit"
            End Get
        End Property

        Public Property MaxLength As Integer
            Get
                Return fMaxLength
            End Get
            Set(value As Integer)
                fMaxLength = Math.Max(0, value)
                OnPropertiesChanged()
            End Set
        End Property

        Public Property PasswordChar As Char
            Get
                Return fPasswordChar
            End Get
            Set(value As Char)
                fPasswordChar = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property CharacterCasing As CharacterCasing
            Get
                Return fCharacterCasing
            End Get
            Set(value As CharacterCasing)
                fCharacterCasing = value
                OnPropertiesChanged()
            End Set
        End Property

        Public ReadOnly Property Mask As DevExpress.XtraEditors.Mask.MaskProperties
            Get
                Return fMask
            End Get
        End Property

        Public Property ValidateOnEnterKey As Boolean
        Public Property AllowNullInput As DefaultBoolean = DefaultBoolean.Default
        Public Property HideSelection As Boolean = True
        Public Property UseSystemPasswordChar As Boolean
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "MemoEdit"
            End Get
        End Property

        Public Property LinesCount As Integer
        Public Property WordWrap As Boolean = True
        Public Property AcceptsReturn As Boolean = True
        Public Property AcceptsTab As Boolean
        Public Property ScrollBars As ScrollBars = ScrollBars.Vertical
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        Private ReadOnly fButtons As New EditorButtonCollection
        Private fTextEditStyle As TextEditStyles = TextEditStyles.Standard

        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler

        Public Sub New()
            Dim b As New EditorButton(DefaultButtonKind())
            b.fAutoDefault = True
            fButtons.Add(b)
            AddHandler fButtons.CollectionChanged, AddressOf Buttons_Changed
        End Sub

        ''' <summary>Kind of the button the editor starts with.</summary>
        Protected Overridable Function DefaultButtonKind() As ButtonPredefines
            Return ButtonPredefines.Ellipsis
        End Function

        Private Sub Buttons_Changed(ByVal sender As Object, ByVal e As EventArgs)
            OnPropertiesChanged()
        End Sub

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "ButtonEdit"
            End Get
        End Property

        Public ReadOnly Property Buttons As EditorButtonCollection
            Get
                Return fButtons
            End Get
        End Property

        Public Property TextEditStyle As TextEditStyles
            Get
                Return fTextEditStyle
            End Get
            Set(value As TextEditStyles)
                fTextEditStyle = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property ButtonsStyle As BorderStyles

        Public Sub RaiseButtonClick(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(sender, e)
        End Sub

        Public Sub RaiseButtonPressed(ByVal sender As Object, ByVal e As ButtonPressedEventArgs)
            RaiseEvent ButtonPressed(sender, e)
        End Sub
    End Class

    ''' <summary>Settings shared by editors with a drop-down.</summary>
    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit

        Protected Overrides Function DefaultButtonKind() As ButtonPredefines
            Return ButtonPredefines.Combo
        End Function

        Public Property PopupFormSize As Size
        Public Property PopupFormMinSize As Size
        Public Property ShowPopupCloseButton As Boolean = True
        Public Property PopupSizeable As Boolean = True
        Public Property CloseOnOuterMouseClick As Boolean = True
        Public Property ShowDropDown As Object

        Public Event Popup As EventHandler
        Public Event CloseUp As EventHandler

        Public Sub RaisePopup(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Popup(sender, e)
        End Sub

        Public Sub RaiseCloseUp(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent CloseUp(sender, e)
        End Sub
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase

        Private ReadOnly fItems As New ComboBoxItemCollection
        Private fDropDownRows As Integer = 7

        Public Event SelectedIndexChanged As EventHandler
        Public Event SelectedValueChanged As EventHandler

        Public Sub New()
            AddHandler fItems.CollectionChanged, AddressOf Items_Changed
        End Sub

        Private Sub Items_Changed(ByVal sender As Object, ByVal e As EventArgs)
            OnPropertiesChanged()
        End Sub

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "ComboBoxEdit"
            End Get
        End Property

        Public ReadOnly Property Items As ComboBoxItemCollection
            Get
                Return fItems
            End Get
        End Property

        Public Property DropDownRows As Integer
            Get
                Return fDropDownRows
            End Get
            Set(value As Integer)
                fDropDownRows = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property Sorted As Boolean
        Public Property CycleOnDblClick As Boolean = True
        Public Property DropDownItemHeight As Integer
        Public Property HighlightedItemStyle As Object

        Public Sub RaiseSelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent SelectedIndexChanged(sender, e)
        End Sub

        Public Sub RaiseSelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent SelectedValueChanged(sender, e)
        End Sub
    End Class

    ''' <summary>A combo of (description, value, image) items; shows the description of the stored value.</summary>
    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemComboBox

        Private ReadOnly fImageItems As New ImageComboBoxItemCollection

        Public Sub New()
            AddHandler fImageItems.CollectionChanged, AddressOf ImageItems_Changed
        End Sub

        Private Sub ImageItems_Changed(ByVal sender As Object, ByVal e As EventArgs)
            OnPropertiesChanged()
        End Sub

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "ImageComboBoxEdit"
            End Get
        End Property

        Public Shadows ReadOnly Property Items As ImageComboBoxItemCollection
            Get
                Return fImageItems
            End Get
        End Property

        Public Property SmallImages As Object
        Public Property LargeImages As Object
        Public Property GlyphAlignment As HorzAlignment = HorzAlignment.Default

        Public Overrides Function GetDisplayText(ByVal value As Object) As String
            Dim it As ImageComboBoxItem = fImageItems.GetItem(value)
            If it IsNot Nothing Then Return it.Description
            Return MyBase.GetDisplayText(value)
        End Function

        ''' <summary>The image of the item holding value (from SmallImages), or Nothing.</summary>
        Public Function GetItemImage(ByVal value As Object) As Image
            Dim it As ImageComboBoxItem = fImageItems.GetItem(value)
            If it Is Nothing OrElse it.ImageIndex < 0 Then Return Nothing
            Dim ic As ImageCollection = TryCast(SmallImages, ImageCollection)
            If ic IsNot Nothing Then Return ic.GetImage(it.ImageIndex)
            Dim il As ImageList = TryCast(SmallImages, ImageList)
            If il IsNot Nothing AndAlso it.ImageIndex < il.Images.Count Then Return il.Images(it.ImageIndex)
            Return Nothing
        End Function
    End Class

    ''' <summary>Settings of a lookup: rows from DataSource, the stored value from ValueMember, the text from DisplayMember.</summary>
    Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemPopupBase

        Private fDataSource As Object
        Private fValueMember As String = ""
        Private fDisplayMember As String = ""

        Public Event ProcessNewValue As ProcessNewValueEventHandler

        Public Property DataSource As Object
            Get
                Return fDataSource
            End Get
            Set(value As Object)
                fDataSource = value
                fKeyCache = Nothing
                OnPropertiesChanged()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return fValueMember
            End Get
            Set(value As String)
                fValueMember = IIf(value Is Nothing, "", value)
                fKeyCache = Nothing
                OnPropertiesChanged()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return fDisplayMember
            End Get
            Set(value As String)
                fDisplayMember = IIf(value Is Nothing, "", value)
                OnPropertiesChanged()
            End Set
        End Property

        Public Sub RaiseProcessNewValue(ByVal sender As Object, ByVal e As ProcessNewValueEventArgs)
            RaiseEvent ProcessNewValue(sender, e)
        End Sub

        ''' <summary>The rows of DataSource (DataView, DataTable, BindingSource, DataSet's first table, IList...).</summary>
        Public Function GetRows() As IList
            If fDataSource Is Nothing Then Return New Object() {}
            Dim l As IList = Nothing
            Try
                l = TryCast(ListBindingHelper.GetList(fDataSource), IList)
            Catch ex As Exception
            End Try
            If l Is Nothing Then
                Dim en As IEnumerable = TryCast(fDataSource, IEnumerable)
                If en IsNot Nothing Then l = en.Cast(Of Object)().ToList()
            End If
            If l Is Nothing Then Return New Object() {}
            Return l
        End Function

        ''' <summary>The value of field in a row of the data source.</summary>
        Public Shared Function GetFieldValue(ByVal row As Object, ByVal field As String) As Object
            If row Is Nothing Then Return Nothing
            If String.IsNullOrEmpty(field) Then Return row
            Dim drv As DataRowView = TryCast(row, DataRowView)
            If drv IsNot Nothing Then
                If drv.DataView.Table.Columns.Contains(field) Then Return drv(field)
                Return Nothing
            End If
            Dim dr As DataRow = TryCast(row, DataRow)
            If dr IsNot Nothing Then
                If dr.Table.Columns.Contains(field) Then Return dr(field)
                Return Nothing
            End If
            Dim pd As PropertyDescriptor = TypeDescriptor.GetProperties(row).Find(field, True)
            If pd Is Nothing Then Return Nothing
            Return pd.GetValue(row)
        End Function

        Public Function GetRowValue(ByVal row As Object) As Object
            Return GetFieldValue(row, IIf(fValueMember = "", fDisplayMember, fValueMember))
        End Function

        Public Function GetRowText(ByVal row As Object) As String
            Dim v As Object = GetFieldValue(row, IIf(fDisplayMember = "", fValueMember, fDisplayMember))
            If v Is Nothing OrElse v Is DBNull.Value Then Return ""
            If Not DisplayFormat.IsEmpty Then Return DisplayFormat.GetDisplayText(v)
            Return Convert.ToString(v)
        End Function

        Private fKeyCache As Dictionary(Of Object, Object)
        Private fKeyCacheList As IList
        Private fKeyCacheCount As Integer

        Private Shared Function CacheKey(ByVal v As Object) As Object
            If v Is Nothing OrElse v Is DBNull.Value Then Return Nothing
            If DevExpress.Utils.FormatInfo.IsNumericValue(v) Then
                Try
                    Return Convert.ToDecimal(v)
                Catch ex As OverflowException
                End Try
            End If
            Return Convert.ToString(v)
        End Function

        Private Sub List_Changed(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            fKeyCache = Nothing
        End Sub

        ''' <summary>The data source row whose ValueMember equals value, or Nothing.</summary>
        Public Function GetDataSourceRowByKeyValue(ByVal keyValue As Object) As Object
            Dim key As Object = CacheKey(keyValue)
            If key Is Nothing Then Return Nothing
            Dim rows As IList = GetRows()
            If fKeyCache Is Nothing OrElse fKeyCacheList IsNot rows OrElse fKeyCacheCount <> rows.Count Then
                If fKeyCacheList IsNot rows Then
                    Dim old As IBindingList = TryCast(fKeyCacheList, IBindingList)
                    If old IsNot Nothing Then RemoveHandler old.ListChanged, AddressOf List_Changed
                    Dim bl As IBindingList = TryCast(rows, IBindingList)
                    If bl IsNot Nothing Then AddHandler bl.ListChanged, AddressOf List_Changed
                End If
                Dim cache As New Dictionary(Of Object, Object)
                For Each r In rows
                    Dim k As Object = CacheKey(GetRowValue(r))
                    If k IsNot Nothing AndAlso Not cache.ContainsKey(k) Then cache(k) = r
                Next
                fKeyCacheList = rows
                fKeyCacheCount = rows.Count
                fKeyCache = cache
            End If
            Dim found As Object = Nothing
            If fKeyCache.TryGetValue(key, found) Then Return found
            Return Nothing
        End Function

        ''' <summary>The data source row whose display text equals text (ignoring case), or Nothing.</summary>
        Public Function GetDataSourceRowByDisplayValue(ByVal text As Object) As Object
            Dim s As String = Convert.ToString(text)
            For Each r In GetRows()
                If String.Equals(GetRowText(r), s, StringComparison.CurrentCultureIgnoreCase) Then Return r
            Next
            Return Nothing
        End Function

        Public Function GetKeyValueByDisplayText(ByVal text As String) As Object
            Dim r As Object = GetDataSourceRowByDisplayValue(text)
            If r Is Nothing Then Return Nothing
            Return GetRowValue(r)
        End Function

        Public Function GetDisplayValueByKeyValue(ByVal keyValue As Object) As Object
            Dim r As Object = GetDataSourceRowByKeyValue(keyValue)
            If r Is Nothing Then Return Nothing
            Return GetFieldValue(r, IIf(fDisplayMember = "", fValueMember, fDisplayMember))
        End Function

        ''' <summary>DisplayMember text of the row whose ValueMember equals value; NullText for empty or unknown values.</summary>
        Public Overrides Function GetDisplayText(ByVal value As Object) As String
            If value Is Nothing OrElse value Is DBNull.Value Then Return NullText
            Dim r As Object = GetDataSourceRowByKeyValue(value)
            If r Is Nothing Then Return NullText
            Return GetRowText(r)
        End Function
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase

        Private ReadOnly fColumns As New LookUpColumnInfoCollection
        Private fDropDownRows As Integer = 7
        Private fPopupWidth As Integer

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "LookUpEdit"
            End Get
        End Property

        Public ReadOnly Property Columns As LookUpColumnInfoCollection
            Get
                Return fColumns
            End Get
        End Property

        Public Property DropDownRows As Integer
            Get
                Return fDropDownRows
            End Get
            Set(value As Integer)
                fDropDownRows = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property PopupWidth As Integer
            Get
                Return fPopupWidth
            End Get
            Set(value As Integer)
                fPopupWidth = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property ShowHeader As Boolean = True
        Public Property ShowFooter As Boolean = True
        Public Property ShowLines As Boolean = True
        Public Property AutoSearchColumnIndex As Integer
        Public Property SortColumnIndex As Integer
        Public Property SearchMode As SearchMode = SearchMode.AutoComplete
        Public Property CaseSensitiveSearch As Boolean
        Public Property HeaderClickMode As Object
        Public Property BestFitMode As Object

        ''' <summary>Sizes the columns to their content (widths are advisory here).</summary>
        Public Sub BestFit()
        End Sub

        Public Sub PopulateColumns()
            Dim rows As IList = GetRows()
            fColumns.Clear()
            Dim props As PropertyDescriptorCollection = Nothing
            Try
                props = ListBindingHelper.GetListItemProperties(DataSource)
            Catch ex As Exception
            End Try
            If props Is Nothing Then Exit Sub
            For Each pd As PropertyDescriptor In props
                fColumns.Add(New LookUpColumnInfo(pd.Name, pd.DisplayName, 0))
            Next
        End Sub
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit

        Protected Overrides Function DefaultButtonKind() As ButtonPredefines
            Return ButtonPredefines.SpinUp
        End Function

        Private fMinValue As Decimal
        Private fMaxValue As Decimal

        Public Sub New()
            DisplayFormat.FormatType = FormatType.Numeric
            EditFormat.FormatType = FormatType.Numeric
        End Sub

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "SpinEdit"
            End Get
        End Property

        ''' <summary>Lower bound (no bounds when MinValue = MaxValue).</summary>
        Public Property MinValue As Decimal
            Get
                Return fMinValue
            End Get
            Set(value As Decimal)
                fMinValue = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property MaxValue As Decimal
            Get
                Return fMaxValue
            End Get
            Set(value As Decimal)
                fMaxValue = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property Increment As Decimal = 1D
        Public Property IsFloatValue As Boolean = True
        Public Property SpinStyle As Object

        Friend Function Clamp(ByVal d As Decimal) As Decimal
            If fMinValue = fMaxValue Then Return d
            If d < fMinValue Then Return fMinValue
            If d > fMaxValue Then Return fMaxValue
            Return d
        End Function
    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit

        Protected Overrides Function DefaultButtonKind() As ButtonPredefines
            Return ButtonPredefines.SpinUp
        End Function

        Public Sub New()
            DisplayFormat.FormatType = FormatType.DateTime
            DisplayFormat.FormatString = "T"
            EditFormat.FormatType = FormatType.DateTime
            EditFormat.FormatString = "T"
        End Sub

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "TimeEdit"
            End Get
        End Property

        Public Property TimeEditStyle As Object
        Public Property ShowMeridian As Boolean

        ''' <summary>The format the time is shown with: the edit mask when it serves as display format.</summary>
        Friend Function TimeFormat() As String
            If Mask.UseMaskAsDisplayFormat AndAlso Not String.IsNullOrEmpty(Mask.EditMask) Then Return Mask.EditMask
            If Not String.IsNullOrEmpty(DisplayFormat.FormatString) Then Return DisplayFormat.FormatString
            If Not String.IsNullOrEmpty(Mask.EditMask) Then Return Mask.EditMask
            Return "T"
        End Function

        Public Overrides Function GetDisplayText(ByVal value As Object) As String
            If value Is Nothing OrElse value Is DBNull.Value Then Return NullText
            Dim d As Date
            If TypeOf value Is Date Then
                d = CDate(value)
            ElseIf TypeOf value Is TimeSpan Then
                d = Date.MinValue.Add(CType(value, TimeSpan))
            ElseIf Not Date.TryParse(Convert.ToString(value), d) Then
                Return Convert.ToString(value)
            End If
            Try
                Return d.ToString(TimeFormat())
            Catch ex As FormatException
                Return d.ToString("T")
            End Try
        End Function
    End Class

    ''' <summary>Time part settings of a DateEdit's drop-down.</summary>
    Public Class VistaTimeProperties
        Inherits RepositoryItemTimeEdit
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase

        Private ReadOnly fVistaTime As New VistaTimeProperties

        Public Sub New()
            DisplayFormat.FormatType = FormatType.DateTime
            DisplayFormat.FormatString = "d"
            EditFormat.FormatType = FormatType.DateTime
            EditFormat.FormatString = "d"
        End Sub

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "DateEdit"
            End Get
        End Property

        Public ReadOnly Property VistaTimeProperties As VistaTimeProperties
            Get
                Return fVistaTime
            End Get
        End Property

        Public Property MinValue As Date = Date.MinValue
        Public Property MaxValue As Date = Date.MinValue
        Public Property ShowClear As Boolean = True
        Public Property ShowToday As Boolean = True
        Public Property VistaDisplayMode As DefaultBoolean = DefaultBoolean.Default
        Public Property VistaEditTime As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class RepositoryItemColorEdit
        Inherits RepositoryItemPopupBase

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "ColorEdit"
            End Get
        End Property

        Public Property StoreColorAsInteger As Boolean
        Public Property ShowSystemColors As Boolean = True
        Public Property ShowWebColors As Boolean = True
        Public Property ShowCustomColors As Boolean = True
        Public Property ColorAlignment As HorzAlignment

        ''' <summary>Text shown for a colour (its name).</summary>
        Protected Overridable Function GetColorDisplayText(ByVal editValue As Color) As String
            If editValue.IsEmpty Then Return ""
            If editValue.IsNamedColor Then Return editValue.Name
            Return String.Format("{0}, {1}, {2}", editValue.R, editValue.G, editValue.B)
        End Function

        Friend Function ColorText(ByVal c As Color) As String
            Return GetColorDisplayText(c)
        End Function

        ''' <summary>A colour from a stored value (Color, Integer ARGB, an HTML "#RRGGBB" or a colour name).</summary>
        Public Shared Function ToColor(ByVal value As Object) As Color
            If value Is Nothing OrElse value Is DBNull.Value Then Return Color.Empty
            If TypeOf value Is Color Then Return CType(value, Color)
            If DevExpress.Utils.FormatInfo.IsNumericValue(value) Then Return Color.FromArgb(Convert.ToInt32(value))
            Dim s As String = Convert.ToString(value)
            Dim n As Integer
            If Integer.TryParse(s, n) Then Return Color.FromArgb(n)
            If s.StartsWith("#") Then
                Try
                    Return ColorTranslator.FromHtml(s)
                Catch
                End Try
            End If
            Return Color.FromName(s)
        End Function

        Public Overrides Function GetDisplayText(ByVal value As Object) As String
            If value Is Nothing OrElse value Is DBNull.Value Then Return NullText
            Return GetColorDisplayText(ToColor(value))
        End Function
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Private fCaption As String = "Check"

        Public Event CheckedChanged As EventHandler
        Public Event CheckStateChanged As EventHandler

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "CheckEdit"
            End Get
        End Property

        Public Property Caption As String
            Get
                Return fCaption
            End Get
            Set(value As String)
                fCaption = IIf(value Is Nothing, "", value)
                OnPropertiesChanged()
            End Set
        End Property

        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False
        Public Property ValueGrayed As Object
        Public Property AllowGrayed As Boolean
        Public Property NullStyle As StyleIndeterminate = StyleIndeterminate.Grayed
        Public Property CheckStyle As CheckStyles = CheckStyles.Standard
        Public Property GlyphAlignment As HorzAlignment = HorzAlignment.Default

        ''' <summary>Checked / Unchecked / Indeterminate for a value.</summary>
        Public Function GetCheckState(ByVal value As Object) As CheckState
            If RadioGroupItemCollection.ValuesEqual(value, ValueChecked) Then Return CheckState.Checked
            If RadioGroupItemCollection.ValuesEqual(value, ValueUnchecked) Then Return CheckState.Unchecked
            If value Is Nothing OrElse value Is DBNull.Value Then
                If NullStyle = StyleIndeterminate.Unchecked Then Return CheckState.Unchecked
                Return CheckState.Indeterminate
            End If
            If TypeOf value Is Boolean Then Return IIf(CBool(value), CheckState.Checked, CheckState.Unchecked)
            If DevExpress.Utils.FormatInfo.IsNumericValue(value) Then Return IIf(Convert.ToDecimal(value) <> 0, CheckState.Checked, CheckState.Unchecked)
            Return CheckState.Indeterminate
        End Function

        Public Function GetValue(ByVal state As CheckState) As Object
            Select Case state
                Case CheckState.Checked : Return ValueChecked
                Case CheckState.Unchecked : Return ValueUnchecked
            End Select
            Return ValueGrayed
        End Function

        Public Overrides Function GetDisplayText(ByVal value As Object) As String
            Select Case GetCheckState(value)
                Case CheckState.Checked : Return "Checked"
                Case CheckState.Unchecked : Return "Unchecked"
            End Select
            Return "Indeterminate"
        End Function

        Public Sub RaiseCheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent CheckedChanged(sender, e)
        End Sub

        Public Sub RaiseCheckStateChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent CheckStateChanged(sender, e)
        End Sub
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem

        Private ReadOnly fItems As New RadioGroupItemCollection

        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            AddHandler fItems.CollectionChanged, AddressOf Items_Changed
        End Sub

        Private Sub Items_Changed(ByVal sender As Object, ByVal e As EventArgs)
            OnPropertiesChanged()
        End Sub

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "RadioGroup"
            End Get
        End Property

        Public ReadOnly Property Items As RadioGroupItemCollection
            Get
                Return fItems
            End Get
        End Property

        Public Property Columns As Integer

        Public Overrides Function GetDisplayText(ByVal value As Object) As String
            Dim i As Integer = fItems.GetItemIndexByValue(value)
            If i >= 0 Then Return fItems(i).Description
            Return MyBase.GetDisplayText(value)
        End Function

        Public Sub RaiseSelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent SelectedIndexChanged(sender, e)
        End Sub
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem

        Private fSizeMode As PictureSizeMode = PictureSizeMode.Clip

        Public Overrides ReadOnly Property EditorTypeName As String
            Get
                Return "PictureEdit"
            End Get
        End Property

        Public Property SizeMode As PictureSizeMode
            Get
                Return fSizeMode
            End Get
            Set(value As PictureSizeMode)
                fSizeMode = value
                OnPropertiesChanged()
            End Set
        End Property

        Public Property ShowMenu As Boolean = True
        Public Property PictureAlignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property PictureStoreMode As Object

        Public Overrides Function GetDisplayText(ByVal value As Object) As String
            Return ""
        End Function
    End Class

End Namespace
