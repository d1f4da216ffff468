Namespace Global.Support
Friend NotInheritable Class InstanceHolder062
    ''' <summary>
    ''' Disposes of the object.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal item As IDisposable)
        item.Dispose()
    End Sub

    Friend Shared Sub Apply(ByVal item As IDisposable)
        Invoke(item)
    End Sub

    Friend Shared Sub Run(ByVal item As IDisposable)
        Invoke(item)
    End Sub
End Class
End Namespace
