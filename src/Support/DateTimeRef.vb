Namespace Global.Support
Friend NotInheritable Class DateTimeRef
    ''' <summary>
    ''' The runtime handle of the DateTime type, for building typed table columns.
    ''' </summary>
    Friend Shared Function GetDateTimeTypeHandle() As RuntimeTypeHandle
        Return GetType(Date).TypeHandle
    End Function
End Class
End Namespace
