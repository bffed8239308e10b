' Stand-in for the DevExpress DevExpress.Data types the grid uses (summary kinds, sort orders, unbound column types, custom summary arguments).
Namespace DevExpress.Data

    ''' <summary>
    ''' Enums and a settable summary-argument bag; the only behaviour is IsGroupSummary returning
    ''' the negation of IsTotalSummary.
    ''' </summary>
    Public Enum SummaryItemType
        Sum
        Min
        Max
        Count
        Average
        Custom
        None
    End Enum

    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum

    Public Enum UnboundColumnType
        Bound
        [Integer]
        [Decimal]
        [DateTime]
        [String]
        [Boolean]
        [Object]
    End Enum

    Public Enum CustomSummaryProcess
        Start
        Calculate
        Finalize
    End Enum

    Public Class CustomSummaryEventArgs
        Inherits EventArgs
        Public Property IsTotalSummary As Boolean
        Public ReadOnly Property IsGroupSummary As Boolean
            Get
                Return Not IsTotalSummary
            End Get
        End Property
        Public Property TotalValue As Object
        Public Property TotalValueReady As Boolean
        Public Property FieldValue As Object
        Public Property RowHandle As Integer
        Public Property SummaryProcess As CustomSummaryProcess
        Public Property Item As Object
        Public Property GroupRowHandle As Integer
    End Class

End Namespace
