Partial Class dsSecurityChanges
    Partial Class tblSecurityChangesDataTable

    End Class

End Class
