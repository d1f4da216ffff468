Namespace Global.Support
Friend NotInheritable Class ObjectArrayFactory
    ''' <summary>
    ''' A new array of the given length, every element Nothing.
    ''' </summary>
    Friend Shared Function NewObjectArray(ByVal length As Integer) As Object()
        Return New Object(length - 1) {}
    End Function
End Class
End Namespace
