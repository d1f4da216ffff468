Namespace Global.Support
Friend NotInheritable Class GoodsReceiptHolder
    ''' <summary>
    ''' Makes the point the given x and y.
    ''' </summary>
    Friend Shared Sub Invoke(ByRef point As Point, ByVal x As Integer, ByVal y As Integer)
        point = New Point(x, y)
    End Sub

    Friend Shared Sub Evaluate(ByRef point As Point, ByVal x As Integer, ByVal y As Integer)
        Invoke(point, x, y)
    End Sub

    Friend Shared Sub Execute(ByRef point As Point, ByVal x As Integer, ByVal y As Integer)
        Invoke(point, x, y)
    End Sub
End Class
End Namespace
