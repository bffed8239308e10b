Partial Class dsR_OI


    Partial Class tblR_OIDataTable

    End Class

End Class
