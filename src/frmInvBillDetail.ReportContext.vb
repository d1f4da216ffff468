Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The invoice bill window, whose bill lines, totals and print choices the bill report reads.
        ''' </summary>
        Friend ReadOnly Property InvBillDetail As Global.BelriRia.frmInvBillDetail
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmInvBillDetail
            End Get
        End Property

        ''' <summary>
        ''' The invoice bill window under the name the bill report's header reads it by.
        ''' </summary>
        Friend ReadOnly Property Parmeter As Global.BelriRia.frmInvBillDetail
            Get
                Return InvBillDetail
            End Get
        End Property
    End Class
End Class
End Namespace
