Partial Public Class frmCashDetail
    Inherits DevExpress.XtraEditors.XtraForm

End Class
