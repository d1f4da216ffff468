Namespace Global.Support
Friend NotInheritable Class PictureImageSetter
    ''' <summary>
    ''' Shows the image in the picture box.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal picture As PictureBox, ByVal image As Image)
        picture.Image = image
    End Sub
End Class
End Namespace
