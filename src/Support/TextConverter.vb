Namespace Global.Support
''' <summary>
''' Reads the Text of any object by late binding. Apply, Execute and Run forward to Invoke.
''' </summary>
Friend NotInheritable Class TextConverter
    ''' <summary>
    ''' The control's text.
    ''' </summary>
    Friend Shared Function Invoke(ByVal control As Object) As String
        ' Text is looked up at run time and converted to String, so an object lacking it throws
        ' MissingMemberException.
        Return control.Text
    End Function

    Friend Shared Function Apply(ByVal control As Object) As String
        Return Invoke(control)
    End Function

    Friend Shared Function Execute(ByVal control As Object) As String
        Return Invoke(control)
    End Function

    Friend Shared Function Run(ByVal control As Object) As String
        Return Invoke(control)
    End Function
End Class
End Namespace
