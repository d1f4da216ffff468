' Partial ActiveReports report class: it declares three private fields, and its constructor calls
' InitializeComponent.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Partial Public Class arQuotationA402

#Region " Activereport Designer generated code "

    Private _quotationNo As Integer
    Private _totalAmount As Double
    Private _currentRow As Integer

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
