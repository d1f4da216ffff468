Namespace Global.Support
Friend NotInheritable Class ToolStripItemEnabledSetter
    ''' <summary>
    ''' Enables or disables the tool-strip item.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal item As ToolStripItem, ByVal value As Boolean)
        item.Enabled = value
    End Sub
End Class
End Namespace
