Namespace Global.Support
Friend NotInheritable Class PageLayout
    ''' <summary>
    ''' Removes every row from the collection (Clear).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal rows As DataGridViewRowCollection)
        rows.Clear()
    End Sub
End Class
End Namespace
