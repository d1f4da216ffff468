Partial Public Class arReceiptA403
    ''' <summary>
    ''' The invoice settings (the number of records the report fetches) under the name the report
    ''' reads them by: the report context's settings.
    ''' </summary>
    Private NotInheritable Class gdGlobal
        Friend Shared ReadOnly Property Instance As Object
            Get
                Return Support.ReportContext.ActiveDocument.Settings
            End Get
        End Property
    End Class
End Class
