Namespace Global.Support
Friend NotInheritable Class ComboBoxQueryTextSetter
    ''' <summary>
    ''' Puts the named field of the query's first row into the combo box's text, through the combo
    ''' box helper.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal data As Global.BelriRia.clsComboBoxData, ByVal combo As ComboBox, ByVal sql As String, ByVal fieldName As String)
        data.UpdateComboBox(combo, sql, fieldName)
    End Sub
End Class
End Namespace
