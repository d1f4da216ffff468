Partial Public Class arReceiptA406
    ''' <summary>
    ''' The print settings (paper kind) and the company record (address) under the names the
    ''' report reads them by: both are the report context's settings.
    ''' </summary>
    Private NotInheritable Class TestAutDBClass
        Friend Shared ReadOnly Property Use As Object
            Get
                Return Support.ReportContext.ActiveDocument.Settings
            End Get
        End Property
    End Class

    Private NotInheritable Class FromRS
        Friend Shared ReadOnly Property Use As Object
            Get
                Return Support.ReportContext.ActiveDocument.Settings
            End Get
        End Property
    End Class
End Class
