Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The print margin window, whose margin boxes the 5-layer and 6-layer receipts read and set.
        ''' </summary>
        Friend ReadOnly Property frmSetMargin As Global.BelriRia.frmSetMargin
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmSetMargin
            End Get
        End Property
    End Class
End Class
End Namespace
