Partial Public Class arReceiptA401
    ''' <summary>
    ''' The receipt settings (the report template row and its copy count) under the name the
    ''' report reads them by: the report context's settings.
    ''' </summary>
    Private ReadOnly Property AppSetting As Object
        Get
            Return Support.ReportContext.ActiveDocument.Settings
        End Get
    End Property
End Class
