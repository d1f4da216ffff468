Namespace Global.Support
Friend NotInheritable Class ControlTextWriter
    ''' <summary>
    ''' Sets the control's text.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Control, ByVal text As String)
        control.Text = text
    End Sub
End Class
End Namespace
