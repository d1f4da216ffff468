Namespace Global.Support
Friend NotInheritable Class ColumnStyleWidthSetter
    ''' <summary>
    ''' Sets the column style's Width (pixels or percent, as its SizeType says).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal style As ColumnStyle, ByVal width As Single)
        style.Width = width
    End Sub
End Class
End Namespace
