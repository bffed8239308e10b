Partial Class dsStyle

    Partial Public Class tblStyleDataTable
    End Class

End Class
