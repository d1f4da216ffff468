Namespace Global.Support
Friend NotInheritable Class ProtectedSelfHolder022
    ''' <summary>
    ''' Sets the control's Text.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Control, ByVal text As String)
        control.Text = text
    End Sub

    Friend Shared Sub Run(ByVal control As Control, ByVal text As String)
        Invoke(control, text)
    End Sub
End Class
End Namespace
