Namespace Global.Support
Friend NotInheritable Class ControlTextGetter
    ''' <summary>
    ''' The control's Text.
    ''' </summary>
    Friend Shared Function Invoke(ByVal control As Control) As String
        Return control.Text
    End Function
End Class
End Namespace
