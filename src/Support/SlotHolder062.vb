Namespace Global.Support
Friend NotInheritable Class SlotHolder062
    ''' <summary>
    ''' Releases the object's resources (Dispose).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal target As IDisposable)
        target.Dispose()
    End Sub

    Friend Shared Sub Apply(ByVal target As IDisposable)
        Invoke(target)
    End Sub

    Friend Shared Sub Attach(ByVal target As IDisposable)
        Invoke(target)
    End Sub

    Friend Shared Sub Execute(ByVal target As IDisposable)
        Invoke(target)
    End Sub

    Friend Shared Sub Release(ByVal target As IDisposable)
        Invoke(target)
    End Sub

    Friend Shared Sub Run(ByVal target As IDisposable)
        Invoke(target)
    End Sub
End Class
End Namespace
