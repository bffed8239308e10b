''' <summary>
''' Provides custom DevExpress editors along with registry and null-substitution helpers.
''' SwLookUpEdit registers itself under its editor name, so repository items of that name create
''' SwLookUpEditControl, a lookup that clears on Delete or Backspace and moves on with Enter.
''' SwTextEdit sets the disabled colours the same way. SwRegistry opens or creates a key path before
''' each read or write and closes it afterwards. SwNz maps "empty" values to a replacement and
''' counts its calls in shared state.
''' </summary>
Public Class SwLookUpEdit
    Inherits DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    Public Sub New()
        MyBase.New()
    End Sub

    ' And this is the read-only EditorTypeName property.
    Public Overrides ReadOnly Property EditorTypeName() As String
        Get
            ' Must match the name passed to EditorClassInfo in Register, or the registration and
            ' the repository item will not be linked.
            Return "SwLookUpEdit"
        End Get
    End Property


    Shared Sub New()
        ' Runs once, the first time the type is used, so the editor is registered before any
        ' instance is created.
        Register()
    End Sub
    Public Shared Sub Register()
        DevExpress.XtraEditors.Registrator.EditorRegistrationInfo.Default.Editors.Add( _
            New DevExpress.XtraEditors.Registrator.EditorClassInfo("SwLookUpEdit", _
                GetType(SwLookUpEditControl), GetType(SwLookUpEdit), GetType(DevExpress.XtraEditors.ViewInfo.LookUpEditViewInfo), _
                New DevExpress.XtraEditors.Drawing.TextEditPainter(), True) _
            )
    End Sub
End Class

Partial Public Class SwLookUpEditControl
    Inherits DevExpress.XtraEditors.LookUpEdit

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows.Forms Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.Properties.AppearanceDisabled.ForeColor = Color.Black
        Me.Properties.AppearanceDisabled.BackColor = Color.White

        ' A DBNull value, as set by the key handlers below, shows as blank text.
        Me.Properties.NullText = ""
    End Sub

    Protected Overloads Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Delete Or _
        e.KeyCode = Keys.Back Then

            ' Clears the value before the base class handles the key.
            Me.EditValue = DBNull.Value

        End If
        MyBase.OnKeyDown(e)
    End Sub

    Protected Overloads Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
        If e.KeyChar = Chr(Keys.Back) Then
            Me.EditValue = DBNull.Value
        ElseIf e.KeyChar = Chr(Keys.Enter) Then
            ' Enter moves focus to the next control as Tab would.
            SendKeys.Send("{TAB}")
        End If
        MyBase.OnKeyPress(e)
    End Sub
End Class

Partial Public Class SwTextEdit
    Inherits DevExpress.XtraEditors.TextEdit

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        Me.New()

        If Not container Is Nothing Then
            ' The container then disposes this control along with its other components.
            container.Add(Me)
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows.Forms Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.Properties.AppearanceDisabled.ForeColor = Color.Black
        Me.Properties.AppearanceDisabled.BackColor = Color.White

    End Sub

End Class

Public Class SwRegistry

    Public Function ValueGet(ByVal pRegistryRoot As Microsoft.Win32.RegistryHive, ByVal pPath As String, ByVal pName As String) As String

        Dim mKey As Microsoft.Win32.RegistryKey

        mKey = InitKey(pRegistryRoot, pPath)
        ' Returns "" when the value is missing; IIf evaluates both branches, so GetValue runs
        ' twice.
        Dim mFound As String = IIf(mKey.GetValue(pName) Is Nothing, "", mKey.GetValue(pName))
        mKey.Close()
        Return mFound
    End Function

    Public Function ValueSet(ByVal pRegistryRoot As Microsoft.Win32.RegistryHive, ByVal pPath As String, ByVal pName As String, ByVal pValue As Object) As Boolean

        Dim mKey As Microsoft.Win32.RegistryKey

        mKey = InitKey(pRegistryRoot, pPath)
        Try
            mKey.SetValue(pName, pValue)
            Return True
        Catch ex As Exception
            ' Any SetValue failure returns False instead of throwing, and Finally still closes the
            ' key.
            Return False
        Finally
            mKey.Close()
        End Try

    End Function

    Private Function InitKey(ByVal pRegistryRoot As Microsoft.Win32.RegistryHive, ByVal pPath As String) As Microsoft.Win32.RegistryKey
        Dim mKey As Microsoft.Win32.RegistryKey
        Dim mNewKey As Microsoft.Win32.RegistryKey

        Try
            ' The first path segment must already exist under the hive. Example: "Software\A\B"
            ' opens Software, then opens or creates A, then B, all writable.
            mKey = Microsoft.Win32.RegistryKey.OpenBaseKey(pRegistryRoot, Microsoft.Win32.RegistryView.Default).OpenSubKey(pPath.Split("\")(0), True)

            For mCount As Short = 1 To pPath.Split("\").Length - 1
                mNewKey = mKey.OpenSubKey(pPath.Split("\")(mCount), True)

                If mNewKey Is Nothing Then
                    mNewKey = mKey.CreateSubKey(pPath.Split("\")(mCount))
                End If

                mKey = mNewKey
            Next

            Return mKey

        Catch ex As System.Exception
            ' On any failure the caller gets Nothing.
            Return Nothing   'registry cannot be accessed
        End Try

    End Function
End Class

Public Class SwNz

    ''' <summary>
    ''' Shared by every caller; only the four-argument NZ increments it.
    ''' </summary>
    Private Shared m_NZUseCount As Decimal = 0

#Region "Overloads for VB NZ function"

    Public Overloads Shared Function NZ(ByVal Value As Object) As Object
        Return NZ(Value, True, Nothing)
    End Function

    Public Overloads Shared Function NZ(ByVal Value As Object, ByVal FailOnDefaultDate As Boolean) As Object
        Return NZ(Value, FailOnDefaultDate, Nothing)
    End Function

    Public Overloads Shared Function NZ(ByVal Value As Object, ByVal ValueWhenNull As Object) As Object
        Return NZ(Value, True, ValueWhenNull)
    End Function

    Public Overloads Shared Function NZ(ByVal Value As Object, ByVal FailOnDefaultDate As Boolean, ByVal ValueWhenNull As Object) As Object

        NZUseCountIncrement()
        ' Nothing and any numeric zero count as empty, including the string "0", so NZ("0", "x")
        ' returns "x".
        If Value Is Nothing OrElse _
        (IsNumeric(Value) AndAlso Value = 0) Then
            Return ValueWhenNull
        ElseIf Value Is DBNull.Value Then
            Return ValueWhenNull
        ElseIf FailOnDefaultDate AndAlso IsDate(Value) AndAlso Value = #12:00:00 AM# Then
            Return ValueWhenNull
        ElseIf TypeOf Value Is String AndAlso CStr(Value) Is String.Empty Then
            Return ValueWhenNull
        Else
            Return Value
        End If

    End Function

#End Region

    Private Shared Sub NZUseCountIncrement()
        m_NZUseCount = m_NZUseCount + 1
    End Sub

    Public Shared ReadOnly Property NZUseCount() As Decimal
        Get
            Return m_NZUseCount
        End Get
    End Property

End Class
