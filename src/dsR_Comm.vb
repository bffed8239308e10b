Partial Class dsR_Comm

    Partial Class tblR_CommDataTable

    End Class

End Class
