Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The window whose detail grid's first column caption the detail window edits, in the
        ''' first and the second language: the bill window, whose detail grid header opens it. Typed as
        ''' that window, so its grid is reached early-bound (Mono's late binding finds no Friend member).
        ''' </summary>
        Friend ReadOnly Property FirstLanguageView As Global.BelriRia.frmInvBillDetail
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmInvBillDetail
            End Get
        End Property

        Friend ReadOnly Property SecondLanguageView As Global.BelriRia.frmInvBillDetail
            Get
                Return FirstLanguageView
            End Get
        End Property
    End Class
End Class
End Namespace
