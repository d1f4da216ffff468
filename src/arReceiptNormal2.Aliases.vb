Partial Public Class arReceiptNormal2
    ''' <summary>
    ''' The program's user-facing texts, looked up by name (LocRM), under the names that this
    ''' report's code reads them by.
    ''' </summary>
    Private Shared ReadOnly gResourcesUI As New Support.LocRM()
    Private Shared ReadOnly gResourcesInvoice As New Support.LocRM()
    Private Shared ReadOnly cResources As New Support.LocRM()

    ''' <summary>
    ''' The document this report prints: the report context's current document.
    ''' </summary>
    Private ReadOnly Property CurrentActiveReports As Object
        Get
            Return Support.ReportContext.ActiveDocument.Current
        End Get
    End Property

    ''' <summary>
    ''' The company group and kind the report prints for (Common.gObjClass).
    ''' </summary>
    Private ReadOnly Property gObjClass As Common.CompanyClass
        Get
            Return Common.gObjClass
        End Get
    End Property
End Class
