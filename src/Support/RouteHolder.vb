Namespace Global.Support
''' <summary>
''' Apply and Run do nothing but call Invoke, so all three set the same size mode, and a change to
''' Invoke reaches every caller.
''' </summary>
Friend NotInheritable Class RouteHolder
    ''' <summary>
    ''' Stretches the picture's image over the picture.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal picture As DataDynamics.ActiveReports.Picture)
        picture.SizeMode = DataDynamics.ActiveReports.SizeModes.Stretch
    End Sub

    Friend Shared Sub Apply(ByVal picture As DataDynamics.ActiveReports.Picture)
        Invoke(picture)
    End Sub

    Friend Shared Sub Run(ByVal picture As DataDynamics.ActiveReports.Picture)
        Invoke(picture)
    End Sub
End Class
End Namespace
