Namespace Global.Support
Friend NotInheritable Class AssetHolder2
    ''' <summary>
    ''' Fits the picture's image into the picture, keeping its proportions.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal picture As DataDynamics.ActiveReports.Picture)
        picture.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
    End Sub

    Friend Shared Sub Apply(ByVal picture As DataDynamics.ActiveReports.Picture)
        Invoke(picture)
    End Sub

    Friend Shared Sub Run(ByVal picture As DataDynamics.ActiveReports.Picture)
        Invoke(picture)
    End Sub
End Class
End Namespace
