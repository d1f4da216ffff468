Namespace Global.Support
Friend NotInheritable Class PictureZoomSetter
    ''' <summary>
    ''' Fits the picture's image into the picture, keeping its proportions.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal picture As DataDynamics.ActiveReports.Picture)
        picture.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
    End Sub
End Class
End Namespace
