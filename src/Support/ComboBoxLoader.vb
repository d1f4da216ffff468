Namespace Global.Support
Friend NotInheritable Class ComboBoxLoader
    ''' <summary>
    ''' Fills the combo box from the table through the combo box helper: display field, then key field.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal data As Global.BelriRia.clsComboBoxData, ByVal combo As ComboBox, ByVal table As String, ByVal fieldName As String, ByVal keyField As String)
        data.PopulateComboBox(combo, table, fieldName, keyField)
    End Sub
End Class
End Namespace
