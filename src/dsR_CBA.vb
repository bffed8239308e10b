Partial Class dsR_CBA
End Class
