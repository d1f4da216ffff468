Namespace Global.Support
Friend NotInheritable Class NothingHolder
    ''' <summary>
    ''' Always Nothing: callers pass it where no value is given (no title, no data source) and
    ''' assign it to let go of a reference.
    ''' </summary>
    Friend Shared ReadOnly Payload As Object = Nothing
End Class
End Namespace
