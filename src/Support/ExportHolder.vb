Namespace Global.Support
Friend NotInheritable Class ExportHolder
    ''' <summary>
    ''' Enables or disables the tool-strip item.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal item As ToolStripItem, ByVal value As Boolean)
        item.Enabled = value
    End Sub

    Friend Shared Sub Apply(ByVal item As ToolStripItem, ByVal value As Boolean)
        Invoke(item, value)
    End Sub
End Class
End Namespace
