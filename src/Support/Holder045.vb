Namespace Global.Support
Friend NotInheritable Class Holder045
    ''' <summary>
    ''' The control's text; a string (a setting that a report reads in a control's place, Nothing
    ''' where nothing filled it) is its own text.
    ''' </summary>
    Friend Shared Function Invoke(ByVal control As Object) As String
        If control Is Nothing OrElse TypeOf control Is String Then Return CStr(control)
        Return CStr(control.Text)
    End Function

    Friend Shared Function Apply(ByVal control As Object) As String
        Return Invoke(control)
    End Function

    Friend Shared Function Execute(ByVal control As Object) As String
        Return Invoke(control)
    End Function

    Friend Shared Function GetValue(ByVal control As Object) As String
        Return Invoke(control)
    End Function

    Friend Shared Function Run(ByVal control As Object) As String
        Return Invoke(control)
    End Function
End Class
End Namespace
