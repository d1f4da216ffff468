Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The master list window that the company setup opens to edit a combo box's list (Prompt)
        ''' and the message window that a window shows after it saved (Message).
        ''' </summary>
        Friend ReadOnly Property Prompt As Form
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmManageDetail
            End Get
        End Property

        Friend ReadOnly Property Message As Form
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmMessage
            End Get
        End Property
    End Class
End Class
End Namespace
