Namespace Global.Support
Friend NotInheritable Class DataGridViewXHolder
    ''' <summary>
    ''' A grid shared between windows; Nothing until the program sets one.
    ''' </summary>
    Friend Shared Grid As DevComponents.DotNetBar.Controls.DataGridViewX
End Class
End Namespace
