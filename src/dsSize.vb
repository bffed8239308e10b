Partial Class dsSize

    Partial Class tblSizeDataTable
    End Class

End Class
