Namespace Global.Support
Partial Friend NotInheritable Class ReportContext
    Partial Friend NotInheritable Class OpenWindows
        ''' <summary>
        ''' The cash sale window, whose lines, totals and payment the cash receipts and slips read.
        ''' </summary>
        Friend ReadOnly Property CashDetail As Global.BelriRia.frmCashDetail
            Get
                Return Global.BelriRia.My.MyProject.Forms.frmCashDetail
            End Get
        End Property
    End Class
End Class
End Namespace
