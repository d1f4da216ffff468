Namespace Global.Support
Friend NotInheritable Class ControlTabSelector
    ''' <summary>
    ''' Switches the tab control to the tab whose page holds the control.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal tabs As DevComponents.DotNetBar.SuperTabControl, ByVal control As Control)
        For Each item As DevComponents.DotNetBar.BaseItem In tabs.Tabs
            Dim tab As DevComponents.DotNetBar.SuperTabItem = TryCast(item, DevComponents.DotNetBar.SuperTabItem)
            If tab IsNot Nothing AndAlso tab.AttachedControl IsNot Nothing AndAlso tab.AttachedControl.Contains(control) Then
                tabs.SelectedTab = tab
                Exit For
            End If
        Next
    End Sub
End Class
End Namespace
