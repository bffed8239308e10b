Partial Public Class dsMessage
End Class
