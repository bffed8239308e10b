Option Strict Off
Option Explicit On

Partial Class dsSecurity
End Class
