' Defines a partial ActiveReports report with page header, detail and page footer sections; its
' Dispose override adds no cleanup of its own and passes disposal to the base report.
Partial Public Class arReceiptTaxA403
    Inherits DataDynamics.ActiveReports.ActiveReport
#Region "Private member variables"
	Private WithEvents PageHeaderSection As DataDynamics.ActiveReports.PageHeader
	Private WithEvents DetailSection As DataDynamics.ActiveReports.Detail
	Private WithEvents PageFooterSection As DataDynamics.ActiveReports.PageFooter
#End Region

#Region "ActiveReports Designer generated code"

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then
        End If
        ' Runs whether disposing is true or false, so the base report's cleanup happens on both
        ' paths.
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
