Namespace Global.Support
Friend NotInheritable Class ComboItemAdder
    ''' <summary>
    ''' Adds the item to the combo box's item list; gives its index.
    ''' </summary>
    Friend Shared Function Invoke(ByVal items As ComboBox.ObjectCollection, ByVal item As Object) As Integer
        Return items.Add(item)
    End Function
End Class
End Namespace
