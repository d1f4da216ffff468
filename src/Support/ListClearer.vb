Namespace Global.Support
Friend NotInheritable Class ListClearer
    ''' <summary>
    ''' Empties the collection (columns or summary items).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal items As System.Collections.IList)
        items.Clear()
    End Sub
End Class
End Namespace
