Namespace Global.Support
Friend NotInheritable Class ValueToDateConverter
    ''' <summary>
    ''' The value as a date (CDate).
    ''' </summary>
    Friend Shared Function Invoke(ByVal value As Object) As Date
        Return CDate(value)
    End Function
End Class
End Namespace
