' Declares this report's page header, detail and page footer sections as WithEvents fields, so
' Handles clauses can bind their events, and overrides disposal.
Partial Public Class arReceiptA404
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageHeaderSection As DataDynamics.ActiveReports.PageHeader
    Private WithEvents DetailSection As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooterSection As DataDynamics.ActiveReports.PageFooter

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        ' The disposing branch is empty, so only the base ActiveReport releases resources.
        MyBase.Dispose(disposing)
    End Sub
End Class
