Namespace Global.Support
''' <summary>
''' The program's windows and session state, reached from any form or report. Each window member
''' is that window's default instance (the one My.Forms gives), so a report reads the values of the
''' window that the user has open. A window's members are declared next to its pieces, in
''' (window).ReportContext.vb, so that they come into the build with the window.
''' </summary>
Friend NotInheritable Class ReportContext
    Friend Shared ReadOnly ActiveDocument As New OpenWindows()

    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The dialog window that a window opens next (Instance: the caller sets it just before it
        ''' shows it, for it names a different window at each caller) and the document that a report
        ''' reads (Current): the invoice window sets itself before it prints a receipt, the cash sale
        ''' window before it opens the slip window, whose cash receipts print the sale (the start page
        ''' sets itself as it lays out its panels).
        ''' </summary>
        Friend Property Instance As Form
        Friend Property Current As Object

        ''' <summary>
        ''' The receipt settings: the program's settings record, as DatabaseModule.LoadSettings
        ''' fills it.
        ''' </summary>
        Friend ReadOnly Property Settings As Object
            Get
                Return RecordStore.Product
            End Get
        End Property

        ''' <summary>
        ''' What the cash receipts read: the lines of the sale being printed (ReceiptData) and the
        ''' window that holds its number and date (frmRecibo), both set by the cash sale window just
        ''' before it opens the slip window. No window of the program holds a show-logo box for the
        ''' cash receipts (frmConfiguracion), so that one stays Nothing.
        ''' </summary>
        Friend Property ReceiptData As Object
        Friend Property frmConfiguracion As Object
        Friend Property frmRecibo As Object
    End Class
End Class
End Namespace
