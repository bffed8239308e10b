Partial Class fTransaction
    Inherits DevExpress.XtraEditors.XtraForm

End Class
