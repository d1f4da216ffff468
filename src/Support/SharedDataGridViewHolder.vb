Namespace Global.Support
Friend NotInheritable Class SharedDataGridViewHolder
    ''' <summary>
    ''' A grid shared between windows; Nothing until the program sets one.
    ''' </summary>
    Friend Shared Value As DataGridView
End Class
End Namespace
