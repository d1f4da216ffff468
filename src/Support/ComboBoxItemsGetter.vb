Namespace Global.Support
Friend NotInheritable Class ComboBoxItemsGetter
    ''' <summary>
    ''' The combo box's Items.
    ''' </summary>
    Friend Shared Function Invoke(ByVal box As ComboBox) As ComboBox.ObjectCollection
        Return box.Items
    End Function
End Class
End Namespace
