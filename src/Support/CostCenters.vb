Namespace Global.Support
Friend NotInheritable Class CostCenters
    ''' <summary>
    ''' Empties the collection (columns or summary items).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal items As System.Collections.IList)
        items.Clear()
    End Sub
End Class
End Namespace
