Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ' The print settings under the other name that the normal receipts read them by: Settings,
        ' which holds them.
        Friend ReadOnly Property PrintInfo As Object
            Get
                Return Settings
            End Get
        End Property

        ''' <summary>
        ''' The window whose boxes the 5-layer receipt takes its paper size and its number of lines
        ''' from: the invoice window, which the print margin window previews it for.
        ''' </summary>
        Friend ReadOnly Property PrintOptionsForm As Object
            Get
                Return InvoiceDetail
            End Get
        End Property
    End Class
End Class
End Namespace
