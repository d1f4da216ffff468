Namespace Global.Support
Friend NotInheritable Class RoomHolder
    ''' <summary>
    ''' Shows a message box and returns the button pressed.
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
        Return MessageBox.Show(text, caption, buttons, icon)
    End Function

    Friend Shared Function InvokeShared(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
        Return Invoke(text, caption, buttons, icon)
    End Function

    Friend Shared Function InvokeStatic(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
        Return Invoke(text, caption, buttons, icon)
    End Function

    Friend Shared Function Run(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
        Return Invoke(text, caption, buttons, icon)
    End Function
End Class
End Namespace
