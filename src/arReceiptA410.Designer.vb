Partial Public Class arReceiptA410
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Do not modify the following code. You can modify it by using the Visual Report Designer.
#Region "ActiveReports Designer generated code"
    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then

        End If
        MyBase.Dispose(disposing)
    End Sub
#End Region

End Class
