Namespace Global.Support
Friend NotInheritable Class TextPropertyReader
    ''' <summary>
    ''' The control's text.
    ''' </summary>
    Friend Shared Function Invoke(ByVal control As Control) As String
        Return control.Text
    End Function
End Class
End Namespace
