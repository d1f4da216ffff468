Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The message window that a window shows after it saved a record (SavedMessage) or deleted
        ''' one (MessageForm), and the master list window that edits a combo box's list
        ''' (ObjDisplayMsg). None of them is part of this source: each is Nothing until the program
        ''' sets one.
        ''' </summary>
        Friend Property SavedMessage As Form
        Friend Property MessageForm As Form
        Friend Property ObjDisplayMsg As Form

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
