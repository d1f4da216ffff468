Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The employee window's default instance (My.Forms), as the start window opens it.
        ''' </summary>
        Friend ReadOnly Property frmEmployee As Global.BelriRia.frmEmployee
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmEmployee
            End Get
        End Property
    End Class
End Class
End Namespace
