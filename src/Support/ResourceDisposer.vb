Namespace Global.Support
Friend NotInheritable Class ResourceDisposer
    ''' <summary>
    ''' Disposes of the object.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal item As IDisposable)
        item.Dispose()
    End Sub
End Class
End Namespace
