Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The master list window that the company setup opens to edit a combo box's list (Prompt)
        ''' and the message window that a window shows after it saved (Message).
        ''' </summary>
        Friend Property Prompt As Form

        Friend ReadOnly Property Message As Form
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmMessage
            End Get
        End Property
    End Class
End Class
End Namespace
