Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The customer window.
        ''' </summary>
        Friend ReadOnly Property frmCustomer As Global.BelriRia.frmCustomer
            Get
                ' Returns the default frmCustomer instance from My.Forms, which creates the form
                ' on first access instead of returning Nothing.
                Return Global.BelriRia.My.MyProject.Forms.frmCustomer
            End Get
        End Property
    End Class
End Class
End Namespace
