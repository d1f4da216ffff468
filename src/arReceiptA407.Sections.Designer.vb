Partial Public Class arReceiptA407
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents DetailSection As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooterSection As DataDynamics.ActiveReports.PageFooter
End Class
