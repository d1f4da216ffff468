Namespace Global.Support
Friend NotInheritable Class ComboBoxKeyReader
    ''' <summary>
    ''' The key of the entry typed or chosen in the combo box, adding the entry to the table when it is
    ''' new, and 0 for blank text (the combo box helper's PKComboBox).
    ''' </summary>
    Friend Shared Function Invoke(ByVal comboBoxData As Global.BelriRia.clsComboBoxData, ByVal combo As ComboBox, ByVal table As String, ByVal field As String, ByVal keyField As String) As Integer
        Return comboBoxData.PKComboBox(combo, table, field, keyField)
    End Function
End Class
End Namespace
