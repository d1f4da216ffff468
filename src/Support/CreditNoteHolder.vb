Namespace Global.Support
Friend NotInheritable Class CreditNoteHolder
    ''' <summary>
    ''' The control's left position, in inches.
    ''' </summary>
    Friend Shared Function Invoke(ByVal control As Object) As Single
        Return CSng(control.Left)
    End Function

    Friend Shared Function Apply(ByVal control As Object) As Single
        Return Invoke(control)
    End Function
End Class
End Namespace
