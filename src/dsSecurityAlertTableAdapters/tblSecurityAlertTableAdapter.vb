Namespace dsSecurityAlertTableAdapters
    Partial Public Class tblSecurityAlertTableAdapter
        Inherits System.ComponentModel.Component

    End Class
End Namespace
