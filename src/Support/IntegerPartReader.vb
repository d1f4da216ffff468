Namespace Global.Support
Friend NotInheritable Class IntegerPartReader
    ''' <summary>
    ''' The whole-number part of the key code (Int).
    ''' </summary>
    Friend Shared Function Invoke(ByVal code As Integer) As Integer
        Return Conversion.Int(code)
    End Function
End Class
End Namespace
