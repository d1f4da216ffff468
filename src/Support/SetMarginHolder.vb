Namespace Global.Support
Friend NotInheritable Class SetMarginHolder
    ''' <summary>
    ''' The print margin window (its default instance), whose margins the layer receipts apply.
    ''' </summary>
    Friend Shared ReadOnly Property SetMarginForm As Global.BelriRia.frmSetMargin
        Get
            Return Global.BelriRia.My.MyProject.Forms.frmSetMargin
        End Get
    End Property
End Class
End Namespace
