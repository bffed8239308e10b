' Stand-in for the DevExpress grid summary items (DevExpress.XtraGrid: GridSummaryItem, GridGroupSummaryItem and their collection).
Imports DevExpress.Data

Namespace DevExpress.XtraGrid

    Public Class GridSummaryItem
        Public Sub New()
        End Sub
        Public Sub New(ByVal summaryType As SummaryItemType, ByVal fieldName As String, ByVal displayFormat As String)
            Me.SummaryType = summaryType
            Me.FieldName = fieldName
            Me.DisplayFormat = displayFormat
        End Sub
        Public Property SummaryType As SummaryItemType = SummaryItemType.None
        Public Overridable Property FieldName As String = ""
        Public Property DisplayFormat As String = ""
        Public Property Tag As Object
        Friend Column As DevExpress.XtraGrid.Columns.GridColumn
        ''' <summary>The total computed by the view for this item (column footer summaries).</summary>
        Public Property SummaryValue As Object

        ''' <summary>The value formatted with DisplayFormat, a composite format ("{0:n2}"); one without a placeholder is shown as it is ("100%").</summary>
        Public Function GetDisplayText(ByVal value As Object) As String
            Return FormatSummary(DisplayFormat, value)
        End Function

        Friend Shared Function FormatSummary(ByVal fmt As String, ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Try
                If String.IsNullOrEmpty(fmt) Then Return Convert.ToString(value)
                Return String.Format(fmt, value)
            Catch
                Return Convert.ToString(value)
            End Try
        End Function
    End Class

    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem
        Public Sub New()
        End Sub
        Public Sub New(ByVal summaryType As SummaryItemType, ByVal fieldName As String, ByVal showInGroupColumnFooter As DevExpress.XtraGrid.Columns.GridColumn, ByVal displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
            Me.ShowInGroupColumnFooter = showInGroupColumnFooter
        End Sub
        Public Property ShowInGroupColumnFooter As DevExpress.XtraGrid.Columns.GridColumn
    End Class

    Public Class GridGroupSummaryItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridSummaryItem)
        Public Sub AddRange(ByVal items As GridSummaryItem())
            For Each i As GridSummaryItem In items
                Add(i)
            Next
        End Sub
        Public Overloads Function Add(ByVal summaryType As SummaryItemType, ByVal fieldName As String, ByVal showInColumn As DevExpress.XtraGrid.Columns.GridColumn, ByVal displayFormat As String) As GridGroupSummaryItem
            Dim i As New GridGroupSummaryItem(summaryType, fieldName, showInColumn, displayFormat)
            Add(i)
            Return i
        End Function
    End Class

End Namespace
