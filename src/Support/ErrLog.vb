Namespace Global.Support
Friend NotInheritable Class ErrLog
    ''' <summary>
    ''' Clears the error that Visual Basic's Err object holds for this thread.
    ''' </summary>
    Friend Shared Sub ClearLog()
        Information.Err().Clear()
    End Sub
End Class
End Namespace
