Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The window whose detail grid's first column caption the detail window edits, in the
        ''' first and the second language: the bill window, whose detail grid header opens it.
        ''' </summary>
        Friend ReadOnly Property FirstLanguageView As Object
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmInvBillDetail
            End Get
        End Property

        Friend ReadOnly Property SecondLanguageView As Object
            Get
                Return FirstLanguageView
            End Get
        End Property
    End Class
End Class
End Namespace
