Namespace Global.Support
Friend NotInheritable Class MessageBoxShower
    ''' <summary>
    ''' Shows a message box and returns the button pressed.
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
        Return MessageBox.Show(text, caption, buttons, icon)
    End Function
End Class
End Namespace
