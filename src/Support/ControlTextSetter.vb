Namespace Global.Support
Friend NotInheritable Class ControlTextSetter
    ''' <summary>
    ''' Sets the control's Text.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Control, ByVal text As String)
        control.Text = text
    End Sub
End Class
End Namespace
