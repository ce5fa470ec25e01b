Partial Class GENERALOPTION
    Inherits DevExpress.XtraEditors.XtraForm

End Class
