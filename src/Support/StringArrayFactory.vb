Namespace Global.Support
Friend NotInheritable Class StringArrayFactory
    ''' <summary>
    ''' A new array of the given length, every element Nothing.
    ''' </summary>
    Friend Shared Function CreateStringArray(ByVal length As Integer) As String()
        Return New String(length - 1) {}
    End Function
End Class
End Namespace
