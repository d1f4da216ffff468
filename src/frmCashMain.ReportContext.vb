Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The dialog that a window shows before it rebuilds its grid or list (ConfirmPrompt): the
        ''' caller sets it just before it shows it (the date range window in the cash list, the
        ''' master list window in the invoice window). The message window that the cash list shows
        ''' after it finished a change (CompletedPrompt).
        ''' </summary>
        Friend Property ConfirmPrompt As Form

        Friend ReadOnly Property CompletedPrompt As Form
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmMessage
            End Get
        End Property
    End Class
End Class
End Namespace
