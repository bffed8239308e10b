' Defines a DevExpress color editor and its repository item, and registers the pair in the
' DevExpress editor registry under one editor name. The static constructors of both classes call
' Register, so touching either class registers the editor type, repository type, view info and
' painter before any instance is created. The repository item returns empty display text for every
' color.
Imports DevExpress.XtraEditors.Registrator
Imports DevExpress.XtraEditors.Repository

Namespace Sw1
    <UserRepositoryItem("Register")> _
    Public Class RepositoryItemSwColorEdit
        Inherits RepositoryItemColorEdit
        Friend Const EditorName As String = "SwColorEdit"
        Shared Sub New()
            Register()
        End Sub
        ''' <summary>
        ''' Adds one EditorClassInfo entry linking the editor name to SwColorEdit, this repository
        ''' type, the stock ColorEdit view info and a new ColorEditPainter.
        ''' </summary>
        Public Shared Sub Register()
            EditorRegistrationInfo.Default.Editors.Add(New EditorClassInfo(EditorName, GetType(SwColorEdit), GetType(RepositoryItemSwColorEdit), GetType(DevExpress.XtraEditors.ViewInfo.ColorEditViewInfo), New DevExpress.XtraEditors.Drawing.ColorEditPainter(), True))
        End Sub

        Public Overrides ReadOnly Property EditorTypeName() As String
            Get
                Return EditorName
            End Get
        End Property

        ''' <summary>
        ''' Returning String.Empty for every color means the chosen color is never formatted as
        ''' text.
        ''' </summary>
        Protected Overrides Function GetColorDisplayText(ByVal editValue As Color) As String
            Return String.Empty
        End Function
    End Class

    Public Class SwColorEdit
        Inherits DevExpress.XtraEditors.ColorEdit

        Public Overrides ReadOnly Property EditorTypeName() As String
            Get
                Return "SwColorEdit"
            End Get
        End Property
        <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
        Public Shadows ReadOnly Property Properties() As RepositoryItemSwColorEdit
            Get
                ' TryCast yields Nothing when the base repository item is not a
                ' RepositoryItemSwColorEdit.
                Return TryCast(MyBase.Properties, RepositoryItemSwColorEdit)
            End Get
        End Property
        Shared Sub New()
            RepositoryItemSwColorEdit.Register()
        End Sub
    End Class
End Namespace
