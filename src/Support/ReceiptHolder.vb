Namespace Global.Support
Friend NotInheritable Class ReceiptHolder
    ''' <summary>
    ''' The list's selected index; a number (a setting that holds the index) is taken as it is.
    ''' </summary>
    Friend Shared Function Invoke(ByVal list As Object) As Integer
        If TypeOf list Is IConvertible Then Return CInt(list)
        Return list.SelectedIndex
    End Function

    Friend Shared Function Apply(ByVal list As Object) As Integer
        Return Invoke(list)
    End Function

    Friend Shared Function GetIndex(ByVal list As Object) As Integer
        Return Invoke(list)
    End Function

    Friend Shared Function ToInt32(ByVal list As Object) As Integer
        Return Invoke(list)
    End Function

    Friend Shared Function ToInt(ByVal list As Object) As Integer
        Return Invoke(list)
    End Function
End Class
End Namespace
