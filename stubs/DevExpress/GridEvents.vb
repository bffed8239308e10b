' Stand-in for the DevExpress grid event arguments (DevExpress.XtraGrid.Views.Base / .Views.Grid / .Views.Grid.ViewInfo).
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base

    ''' <summary>
    ''' Event-argument classes whose constructors only store the values passed in and whose extra
    ''' properties start at fixed defaults, so nothing here reads live grid state or paint settings.
    ''' </summary>
    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public Sub New(ByVal rowHandle As Integer, ByVal column As GridColumn, ByVal value As Object)
            Me.RowHandle = rowHandle : Me.Column = column : Me.Value = value
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
    End Class
    Public Delegate Sub CellValueChangedEventHandler(ByVal sender As Object, ByVal e As CellValueChangedEventArgs)

    Public Class CustomColumnDataEventArgs
        Inherits EventArgs
        Public Sub New(ByVal column As GridColumn, ByVal listSourceRowIndex As Integer, ByVal value As Object, ByVal isGetData As Boolean)
            Me.Column = column : Me.ListSourceRowIndex = listSourceRowIndex : Me.Value = value : Me.IsGetData = isGetData
        End Sub
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property ListSourceRowIndex As Integer
        Public Property Value As Object
        Public ReadOnly Property IsGetData As Boolean
        Public ReadOnly Property IsSetData As Boolean
            Get
                Return Not IsGetData
            End Get
        End Property
        Public Property Row As Object
    End Class
    Public Delegate Sub CustomColumnDataEventHandler(ByVal sender As Object, ByVal e As CustomColumnDataEventArgs)

    Public Class CustomColumnDisplayTextEventArgs
        Inherits EventArgs
        Public Sub New(ByVal rowHandle As Integer, ByVal column As GridColumn, ByVal value As Object, ByVal displayText As String)
            Me.RowHandle = rowHandle : Me.Column = column : Me.Value = value : Me.DisplayText = displayText
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
        Public Property DisplayText As String
        Public Property ListSourceRowIndex As Integer
    End Class
    Public Delegate Sub CustomColumnDisplayTextEventHandler(ByVal sender As Object, ByVal e As CustomColumnDisplayTextEventArgs)

    Public Class PositionInfo
        Public Property Index As Integer
        Public Property Valid As Boolean = True
    End Class

    Public Class DragObjectOverEventArgs
        Inherits EventArgs
        Public Sub New(ByVal dragObject As Object, ByVal dropInfo As PositionInfo)
            Me.DragObject = dragObject : Me.DropInfo = dropInfo
        End Sub
        Public ReadOnly Property DragObject As Object
        Public ReadOnly Property DropInfo As PositionInfo
    End Class
    Public Delegate Sub DragObjectOverEventHandler(ByVal sender As Object, ByVal e As DragObjectOverEventArgs)

    Public Class FocusedColumnChangedEventArgs
        Inherits EventArgs
        Public Sub New(ByVal prevFocusedColumn As GridColumn, ByVal focusedColumn As GridColumn)
            Me.PrevFocusedColumn = prevFocusedColumn : Me.FocusedColumn = focusedColumn
        End Sub
        Public ReadOnly Property PrevFocusedColumn As GridColumn
        Public ReadOnly Property FocusedColumn As GridColumn
    End Class
    Public Delegate Sub FocusedColumnChangedEventHandler(ByVal sender As Object, ByVal e As FocusedColumnChangedEventArgs)

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public Sub New(ByVal prevFocusedRowHandle As Integer, ByVal focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle : Me.FocusedRowHandle = focusedRowHandle
        End Sub
        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
    End Class
    Public Delegate Sub FocusedRowChangedEventHandler(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs)

    Public Class RowObjectEventArgs
        Inherits EventArgs
        Public Sub New(ByVal rowHandle As Integer, ByVal row As Object)
            Me.RowHandle = rowHandle : Me.Row = row
        End Sub
        Public ReadOnly Property RowHandle As Integer
        ''' <summary>The DataRowView (or list item) of the row.</summary>
        Public ReadOnly Property Row As Object
    End Class
    Public Delegate Sub RowObjectEventHandler(ByVal sender As Object, ByVal e As RowObjectEventArgs)

    Public Class ValidateRowEventArgs
        Inherits RowObjectEventArgs
        Public Sub New(ByVal rowHandle As Integer, ByVal row As Object)
            MyBase.New(rowHandle, row)
        End Sub
        Public Property Valid As Boolean = True
        Public Property ErrorText As String = ""
    End Class
    Public Delegate Sub ValidateRowEventHandler(ByVal sender As Object, ByVal e As ValidateRowEventArgs)

    Public Class InvalidRowExceptionEventArgs
        Inherits EventArgs
        Public Sub New(ByVal rowHandle As Integer, ByVal row As Object, ByVal errorText As String)
            Me.RowHandle = rowHandle : Me.Row = row : Me.ErrorText = errorText
            Me.WindowCaption = "Error"
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Row As Object
        Public Property ErrorText As String
        Public Property WindowCaption As String
        Public Property ExceptionMode As DevExpress.XtraEditors.Controls.ExceptionMode = GridHelpers.DefaultExceptionMode()
        Public Property Exception As Exception
    End Class
    Public Delegate Sub InvalidRowExceptionEventHandler(ByVal sender As Object, ByVal e As InvalidRowExceptionEventArgs)

    Public Class RowObjectCustomDrawEventArgs
        Inherits EventArgs
        Public Sub New(ByVal rowHandle As Integer, ByVal graphics As Graphics, ByVal bounds As Rectangle)
            Me.RowHandle = rowHandle : Me.Graphics = graphics : Me.Bounds = bounds
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Graphics As Graphics
        Public ReadOnly Property Bounds As Rectangle
        Public Property Handled As Boolean
        ''' <summary>
        ''' Appearance starts as a new, blank AppearanceObject that nothing else reads, whereas
        ''' DevExpress passes the appearance the row is about to be painted with.
        ''' </summary>
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
        ''' <summary>Drawing cache; the stand-in has none.</summary>
        Public ReadOnly Property Cache As Object
            Get
                Return Nothing
            End Get
        End Property
    End Class
    Public Delegate Sub RowObjectCustomDrawEventHandler(ByVal sender As Object, ByVal e As RowObjectCustomDrawEventArgs)

    Public Class CellToolTipInfo
        Public Sub New(ByVal rowHandle As Integer, ByVal column As GridColumn, ByVal [object] As Object)
            Me.RowHandle = rowHandle : Me.Column = column : Me.Object = [object]
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property [Object] As Object
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Dim o As CellToolTipInfo = TryCast(obj, CellToolTipInfo)
            If o Is Nothing Then Return False
            Return o.RowHandle = RowHandle AndAlso o.Column Is Column AndAlso Object.Equals(o.Object, Me.Object)
        End Function
        Public Overrides Function GetHashCode() As Integer
            Return RowHandle
        End Function
    End Class

    Friend NotInheritable Class GridHelpers
        Private Sub New()
        End Sub
        ''' <summary>The "display error" mode, looked up by name so the enum's numbering does not matter.</summary>
        Friend Shared Function DefaultExceptionMode() As DevExpress.XtraEditors.Controls.ExceptionMode
            Try
                Return CType([Enum].Parse(GetType(DevExpress.XtraEditors.Controls.ExceptionMode), "DisplayError"), DevExpress.XtraEditors.Controls.ExceptionMode)
            Catch
                Return Nothing
            End Try
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum NewItemRowPosition
        None
        Top
        Bottom
    End Enum

    Public Enum GroupFooterShowMode
        Hidden
        VisibleIfExpanded
        VisibleAlways
    End Enum

    Public Class RowCellStyleEventArgs
        Inherits EventArgs
        Public Sub New(ByVal rowHandle As Integer, ByVal column As GridColumn, ByVal cellValue As Object, ByVal appearance As DevExpress.Utils.AppearanceObject)
            Me.RowHandle = rowHandle : Me.Column = column : Me.CellValue = cellValue : Me.Appearance = appearance
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property CellValue As Object
        Public ReadOnly Property Appearance As DevExpress.Utils.AppearanceObject
    End Class
    Public Delegate Sub RowCellStyleEventHandler(ByVal sender As Object, ByVal e As RowCellStyleEventArgs)

    Public Class FooterCellInfoArgs
        Public Property DisplayText As String = ""
        Public Property Value As Object
    End Class

    Public Class FooterCellCustomDrawEventArgs
        Inherits EventArgs
        Public Sub New(ByVal rowHandle As Integer, ByVal column As GridColumn, ByVal graphics As Graphics, ByVal bounds As Rectangle, ByVal displayText As String, ByVal value As Object)
            Me.RowHandle = rowHandle : Me.Column = column : Me.Graphics = graphics : Me.Bounds = bounds
            Info = New FooterCellInfoArgs()
            Info.DisplayText = displayText
            Info.Value = value
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Graphics As Graphics
        Public ReadOnly Property Bounds As Rectangle
        Public ReadOnly Property Info As FooterCellInfoArgs
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject()
        Public Property Handled As Boolean
        ''' <summary>Drawing cache; the stand-in has none.</summary>
        Public ReadOnly Property Cache As Object
            Get
                Return Nothing
            End Get
        End Property
    End Class
    Public Delegate Sub FooterCellCustomDrawEventHandler(ByVal sender As Object, ByVal e As FooterCellCustomDrawEventArgs)

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo

    Public Class GridHitInfo
        Public Property RowHandle As Integer = DevExpress.XtraGrid.GridControl.InvalidRowHandle
        Public Property Column As GridColumn
        Public Property InRow As Boolean
        Public Property InRowCell As Boolean
        Public Property InColumn As Boolean
        Public Property InFooter As Boolean
        Public Property InGroupRow As Boolean
        Public Property HitPoint As Point
        Public Property View As DevExpress.XtraGrid.Views.Base.BaseView
        ''' <summary>
        ''' InColumnPanel simply mirrors InColumn here, so a point on the empty part of the header
        ''' panel reads false; in DevExpress it is true anywhere in the column header panel.
        ''' </summary>
        Public ReadOnly Property InColumnPanel As Boolean
            Get
                Return InColumn
            End Get
        End Property
    End Class

End Namespace
