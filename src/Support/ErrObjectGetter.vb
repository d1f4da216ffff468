Namespace Global.Support
Friend NotInheritable Class ErrObjectGetter
    ''' <summary>
    ''' Visual Basic's Err object, which describes the error being handled.
    ''' </summary>
    Friend Shared Function Execute() As ErrObject
        Return Information.Err()
    End Function
End Class
End Namespace
