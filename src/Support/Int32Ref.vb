Namespace Global.Support
Friend NotInheritable Class Int32Ref
    ''' <summary>
    ''' The runtime handle of the Int32 type, for building typed table columns.
    ''' </summary>
    Friend Shared Function GetInt32TypeHandle() As RuntimeTypeHandle
        Return GetType(Integer).TypeHandle
    End Function
End Class
End Namespace
