Namespace Global.Support
Friend NotInheritable Class SelfHolder112
    ''' <summary>
    ''' Shows a message box and gives back the button that closed it.
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
        Return MessageBox.Show(text, caption, buttons, icon)
    End Function

    Friend Shared Function Apply(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
        Return Invoke(text, caption, buttons, icon)
    End Function

    Friend Shared Function [Call](ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
        Return Invoke(text, caption, buttons, icon)
    End Function

    Friend Shared Function Execute(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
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
