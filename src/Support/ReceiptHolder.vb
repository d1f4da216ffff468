Namespace Global.Support
Friend NotInheritable Class ReceiptHolder
    ''' <summary>
    ''' The list's selected index.
    ''' </summary>
    Friend Shared Function Invoke(ByVal list As Object) As Integer
        Return list.SelectedIndex
    End Function

    Friend Shared Function Apply(ByVal list As Object) As Integer
        Return Invoke(list)
    End Function

    Friend Shared Function GetIndex(ByVal list As Object) As Integer
        Return Invoke(list)
    End Function

    Friend Shared Function ToInt(ByVal list As Object) As Integer
        Return Invoke(list)
    End Function
End Class
End Namespace
