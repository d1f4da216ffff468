Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Partial Public Class arReceiptA401
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageHeader1 As PageHeader
    Private WithEvents Detail1 As Detail
    Private WithEvents PageFooter1 As PageFooter

End Class
