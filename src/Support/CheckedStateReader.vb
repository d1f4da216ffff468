Namespace Global.Support
Friend NotInheritable Class CheckedStateReader
    ''' <summary>
    ''' Whether the check box or option button is checked.
    ''' </summary>
    Friend Shared Function Invoke(ByVal box As Object) As Boolean
        Return box.Checked
    End Function
End Class
End Namespace
