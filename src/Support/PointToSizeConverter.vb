Namespace Global.Support
Friend NotInheritable Class PointToSizeConverter
    ''' <summary>
    ''' The point's coordinates as a size (width X, height Y).
    ''' </summary>
    Friend Shared Function Evaluate(ByVal point As Point) As Size
        Return New Size(point)
    End Function
End Class
End Namespace
