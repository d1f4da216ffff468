Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The "Updating Data" progress window that closes itself when its bar is full. The main
        ''' window's database upgrade shows it at the start of the upgrade (StatusForm), after the
        ''' sheet step (SheetForm) and at the end (FinishForm).
        ''' </summary>
        Friend ReadOnly Property StatusForm As Global.BelriRia.frmProgressUpdate
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmProgressUpdate
            End Get
        End Property

        Friend ReadOnly Property SheetForm As Global.BelriRia.frmProgressUpdate
            Get
                Return StatusForm
            End Get
        End Property

        Friend ReadOnly Property FinishForm As Global.BelriRia.frmProgressUpdate
            Get
                Return StatusForm
            End Get
        End Property
    End Class
End Class
End Namespace
