Namespace Global.Support
Friend NotInheritable Class BatchHolder2
    ''' <summary>
    ''' Whether the check box or option button is checked.
    ''' </summary>
    Friend Shared Function Invoke(ByVal box As Object) As Boolean
        Return box.Checked
    End Function

    Friend Shared Function Apply(ByVal box As Object) As Boolean
        Return Invoke(box)
    End Function

    Friend Shared Function Execute(ByVal box As Object) As Boolean
        Return Invoke(box)
    End Function
End Class
End Namespace
