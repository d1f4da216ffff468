Namespace Global.Support
''' <summary>
''' Reads the description of whatever error the passed Err object holds; after Clear it is empty.
''' </summary>
Friend NotInheritable Class ErrorDescriptionReader
    ''' <summary>
    ''' The error's description.
    ''' </summary>
    Friend Shared Function Invoke(ByVal err As ErrObject) As String
        Return err.Description
    End Function
End Class
End Namespace
