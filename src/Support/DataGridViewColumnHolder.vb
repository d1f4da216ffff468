Namespace Global.Support
Friend NotInheritable Class DataGridViewColumnHolder
    ''' <summary>
    ''' Readers share one column reference; it stays Nothing until set.
    ''' </summary>
    Friend Shared Column As DataGridViewColumn
End Class
End Namespace
