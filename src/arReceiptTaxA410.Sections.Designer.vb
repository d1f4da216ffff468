Partial Public Class arReceiptTaxA410
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
End Class
