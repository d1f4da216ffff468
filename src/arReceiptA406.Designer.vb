Partial Public Class arReceiptA406
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
End Class
