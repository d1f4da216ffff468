Partial Public Class arReceiptA402
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
End Class
