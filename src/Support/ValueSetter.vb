Namespace Global.Support
Friend NotInheritable Class ValueSetter
    ''' <summary>
    ''' Puts the number into the text box as its text.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal box As TextBox, ByVal value As Integer)
        box.Text = CStr(value)
    End Sub
End Class
End Namespace
