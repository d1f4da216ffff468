Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The main window. MainForm and MainWindow are the same window under the names other
        ''' callers use.
        ''' </summary>
        Friend ReadOnly Property frmMain As Global.BelriRia.frmMain
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmMain
            End Get
        End Property

        Friend ReadOnly Property MainForm As Global.BelriRia.frmMain
            Get
                Return frmMain
            End Get
        End Property

        Friend ReadOnly Property MainWindow As Global.BelriRia.frmMain
            Get
                Return frmMain
            End Get
        End Property

        ''' <summary>
        ''' The window of the signed-in user's session: the sign-in window that the main window
        ''' shows, and unloads when it closes. Its callers reach the session's members late-bound.
        ''' </summary>
        Friend ReadOnly Property currentUser As Object
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmLogin
            End Get
        End Property
    End Class
End Class
End Namespace
