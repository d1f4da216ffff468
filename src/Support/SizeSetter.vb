Namespace Global.Support
Friend NotInheritable Class SizeSetter
    ''' <summary>
    ''' Makes the size the given width and height.
    ''' </summary>
    Friend Shared Sub Execute(ByRef size As Size, ByVal width As Integer, ByVal height As Integer)
        size = New Size(width, height)
    End Sub
End Class
End Namespace
