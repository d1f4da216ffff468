Namespace Global.Support
Friend NotInheritable Class MenuItemVisibilitySetter
    ''' <summary>
    ''' Shows or hides the menu item.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal item As DevComponents.DotNetBar.BaseItem, ByVal visible As Boolean)
        item.Visible = visible
    End Sub
End Class
End Namespace
