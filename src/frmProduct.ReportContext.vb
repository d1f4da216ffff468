Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The message window that a window shows after it saved a record (SavedMessage), the
        ''' master list window that edits a combo box's list (ObjDisplayMsg), and the window that a
        ''' caller sets just before it shows it under MessageForm (the message window after a
        ''' delete, the master list window from a grid's list cell).
        ''' </summary>
        Friend ReadOnly Property SavedMessage As Form
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmMessage
            End Get
        End Property

        Friend Property MessageForm As Form

        Friend ReadOnly Property ObjDisplayMsg As Form
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmManageDetail
            End Get
        End Property

        ''' <summary>
        ''' The product window.
        ''' </summary>
        Friend ReadOnly Property frmProduct As Global.BelriRia.frmProduct
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmProduct
            End Get
        End Property
    End Class
End Class
End Namespace
