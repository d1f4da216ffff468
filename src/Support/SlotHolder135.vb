Namespace Global.Support
Friend NotInheritable Class SlotHolder135
    ''' <summary>
    ''' Whether the table has the field, through the main window's CheckFieldExist.
    ''' </summary>
    Friend Shared Function Invoke(ByVal window As Global.BelriRia.frmMain, ByVal tableName As String, ByVal fieldName As String) As Boolean
        Return window.CheckFieldExist(tableName, fieldName)
    End Function
End Class
End Namespace
