Namespace Global.Support
Friend NotInheritable Class ObjectDisposer
    ''' <summary>
    ''' Releases the object's resources (Dispose).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal target As IDisposable)
        target.Dispose()
    End Sub
End Class
End Namespace
