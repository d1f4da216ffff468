Partial Class frmQuotationMain
    Inherits System.Windows.Forms.Form

End Class
