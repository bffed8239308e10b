Partial Class dsR_Fee
End Class
