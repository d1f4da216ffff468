Namespace Global.Support
Friend NotInheritable Class PointSetter
    ''' <summary>
    ''' Makes the point the given x and y.
    ''' </summary>
    Friend Shared Sub Invoke(ByRef point As Point, ByVal x As Integer, ByVal y As Integer)
        point = New Point(x, y)
    End Sub
End Class
End Namespace
