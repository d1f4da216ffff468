Namespace Global.Support
''' <summary>
''' Apply and Run forward to Invoke unchanged.
''' </summary>
Friend NotInheritable Class InstanceHolder113
    ''' <summary>
    ''' Puts the image into the picture.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal picture As Object, ByVal image As Image)
        ' Late bound on Object: any object with a settable Image property works, and one without
        ' it fails at run time.
        picture.Image = image
    End Sub

    Friend Shared Sub Apply(ByVal picture As Object, ByVal image As Image)
        Invoke(picture, image)
    End Sub

    Friend Shared Sub Run(ByVal picture As Object, ByVal image As Image)
        Invoke(picture, image)
    End Sub
End Class
End Namespace
