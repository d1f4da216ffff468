Namespace Global.Support
Friend NotInheritable Class ValueToLongConverter
    ''' <summary>
    ''' The value as a whole number (Long).
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Object) As Long
        Return CLng(value)
    End Function
End Class
End Namespace
