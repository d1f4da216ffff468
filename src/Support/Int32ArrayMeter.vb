Namespace Global.Support
Friend NotInheritable Class Int32ArrayMeter
    ''' <summary>
    ''' The number of items in the array.
    ''' </summary>
    Friend Shared Function GetInt32Count(ByVal items As Integer()) As Integer
        Return items.Length
    End Function
End Class
End Namespace
