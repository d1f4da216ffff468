Namespace Global.Support
Friend NotInheritable Class GarbageCollectionRunner
    ''' <summary>
    ''' Runs a garbage collection.
    ''' </summary>
    Friend Shared Sub Invoke()
        GC.Collect()
    End Sub
End Class
End Namespace
