Namespace Global.Support
Friend NotInheritable Class DefaultButtonMessageBoxShower
    ''' <summary>
    ''' Shows a message box with caption, buttons, icon and default button; gives back how it was closed.
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon, ByVal defaultButton As MessageBoxDefaultButton) As DialogResult
        Return MessageBox.Show(text, caption, buttons, icon, defaultButton)
    End Function
End Class
End Namespace
