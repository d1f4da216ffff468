Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The invoice list window (its default instance), which the start window opens.
        ''' </summary>
        Friend ReadOnly Property frmInvoiceMain As Global.BelriRia.frmInvoiceMain
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmInvoiceMain
            End Get
        End Property
    End Class
End Class
End Namespace
