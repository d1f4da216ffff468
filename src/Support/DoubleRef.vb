Namespace Global.Support
Friend NotInheritable Class DoubleRef
    ''' <summary>
    ''' The runtime handle of the Double type, for building typed table columns.
    ''' </summary>
    Friend Shared Function GetDoubleTypeHandle() As RuntimeTypeHandle
        Return GetType(Double).TypeHandle
    End Function
End Class
End Namespace
