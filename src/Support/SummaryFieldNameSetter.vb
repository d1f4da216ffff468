Namespace Global.Support
Friend NotInheritable Class SummaryFieldNameSetter
    ''' <summary>
    ''' Sets the field that the summary item totals (FieldName).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal item As DevExpress.XtraGrid.GridSummaryItem, ByVal fieldName As String)
        item.FieldName = fieldName
    End Sub
End Class
End Namespace
