Partial Public Class arReceiptA409
	Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageHeaderSection As DataDynamics.ActiveReports.PageHeader
    Private WithEvents DetailSection As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooterSection As DataDynamics.ActiveReports.PageFooter

End Class
