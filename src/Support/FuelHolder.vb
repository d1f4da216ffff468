Namespace Global.Support
Friend NotInheritable Class FuelHolder
    ''' <summary>
    ''' Keeps the font that a window sets up for itself while it loads; callers share one font.
    ''' </summary>
    Friend Shared Font As Font

    Friend Shared Sub Invoke(ByVal value As Font)
        Font = value
    End Sub

    Friend Shared Sub Apply(ByVal value As Font)
        Invoke(value)
    End Sub

    Friend Shared Sub Evaluate(ByVal value As Font)
        Invoke(value)
    End Sub

    Friend Shared Sub Execute(ByVal value As Font)
        Invoke(value)
    End Sub

    Friend Shared Sub InvokeStatic(ByVal value As Font)
        Invoke(value)
    End Sub

    Friend Shared Sub Run(ByVal value As Font)
        Invoke(value)
    End Sub
End Class
End Namespace
