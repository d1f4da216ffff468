Namespace Global.Support
Friend NotInheritable Class StringRef
    ''' <summary>
    ''' The runtime handle of the String type, for building typed table columns.
    ''' </summary>
    Friend Shared Function GetStringTypeHandle() As RuntimeTypeHandle
        Return GetType(String).TypeHandle
    End Function
End Class
End Namespace
