Partial Public Class clsComboBoxData
    ''' <summary>
    ''' PopulateComboBox under the name the quotation window calls it by.
    ''' </summary>
    Public Sub FillCombo(ByRef cmbCtrl As ComboBox, ByVal strTable As String, ByVal strFieldName As String, Optional ByVal strFieldPK As String = Nothing)
        PopulateComboBox(cmbCtrl, strTable, strFieldName, strFieldPK)
    End Sub
End Class
