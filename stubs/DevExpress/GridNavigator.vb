' Stand-in for the DevExpress grid's embedded navigator (DevExpress.XtraEditors navigator types and the grid's button strip).
Namespace DevExpress.XtraEditors

    Public Enum NavigatorButtonType
        Custom
        First
        PrevPage
        Prev
        [Next]
        NextPage
        Last
        Append
        Remove
        Edit
        EndEdit
        CancelEdit
    End Enum

    Public Class NavigatorButtonBase
        Public Sub New(ByVal type As NavigatorButtonType)
            _type = type
        End Sub
        Private _type As NavigatorButtonType
        Public ReadOnly Property ButtonType As NavigatorButtonType
            Get
                Return _type
            End Get
        End Property
        Public Property Hint As String = ""
        Public Property Tag As Object
        Public Property ImageIndex As Integer = -1
        Public Property Enabled As Boolean = True
        Private _visible As Boolean = True
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Friend Event Changed As EventHandler
    End Class

    Public Class NavigatorButton
        Inherits NavigatorButtonBase
        Public Sub New(ByVal type As NavigatorButtonType)
            MyBase.New(type)
        End Sub
    End Class

    Public Class NavigatorCustomButton
        Inherits NavigatorButtonBase
        Public Sub New()
            MyBase.New(NavigatorButtonType.Custom)
        End Sub
    End Class

    Public Class NavigatorButtonClickEventArgs
        Inherits EventArgs
        Public Sub New(ByVal button As NavigatorButtonBase)
            _button = button
        End Sub
        Private _button As NavigatorButtonBase
        Public ReadOnly Property Button As NavigatorButtonBase
            Get
                Return _button
            End Get
        End Property
        Public Property Handled As Boolean
    End Class

    Public Delegate Sub NavigatorButtonClickEventHandler(ByVal sender As Object, ByVal e As NavigatorButtonClickEventArgs)

    Public Class NavigatorCustomButtons
        Inherits System.Collections.ObjectModel.Collection(Of NavigatorCustomButton)
        Friend Event Changed As EventHandler
        Public Overloads Function Add() As NavigatorCustomButton
            Dim b As New NavigatorCustomButton()
            MyBase.Add(b)
            Return b
        End Function
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As NavigatorCustomButton)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class NavigatorButtons
        Public ReadOnly Property First As New NavigatorButton(NavigatorButtonType.First)
        Public ReadOnly Property PrevPage As New NavigatorButton(NavigatorButtonType.PrevPage)
        Public ReadOnly Property Prev As New NavigatorButton(NavigatorButtonType.Prev)
        Public ReadOnly Property [Next] As New NavigatorButton(NavigatorButtonType.Next)
        Public ReadOnly Property NextPage As New NavigatorButton(NavigatorButtonType.NextPage)
        Public ReadOnly Property Last As New NavigatorButton(NavigatorButtonType.Last)
        Public ReadOnly Property Append As New NavigatorButton(NavigatorButtonType.Append)
        Public ReadOnly Property Remove As New NavigatorButton(NavigatorButtonType.Remove)
        Public ReadOnly Property Edit As New NavigatorButton(NavigatorButtonType.Edit)
        Public ReadOnly Property EndEdit As New NavigatorButton(NavigatorButtonType.EndEdit)
        Public ReadOnly Property CancelEdit As New NavigatorButton(NavigatorButtonType.CancelEdit)
        Public ReadOnly Property CustomButtons As New NavigatorCustomButtons()
        ''' <summary>An image list or DevExpress.Utils.ImageCollection; only stored.</summary>
        Public Property ImageList As Object

        ''' <summary>The standard buttons in strip order.</summary>
        Public Function StandardButtons() As NavigatorButton()
            Return New NavigatorButton() {First, PrevPage, Prev, [Next], NextPage, Last, Append, Remove, Edit, EndEdit, CancelEdit}
        End Function
    End Class

End Namespace
