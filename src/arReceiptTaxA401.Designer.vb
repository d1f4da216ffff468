Partial Public Class arReceiptTaxA401
    Inherits DataDynamics.ActiveReports.ActiveReport

End Class
