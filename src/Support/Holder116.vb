Namespace Global.Support
Friend NotInheritable Class Holder116
    ''' <summary>
    ''' The control's text.
    ''' </summary>
    Friend Shared Function Invoke(ByVal control As Object) As String
        Return CStr(control.Text)
    End Function

    Friend Shared Function Apply(ByVal control As Object) As String
        Return Invoke(control)
    End Function
End Class
End Namespace
