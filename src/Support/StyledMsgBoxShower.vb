Namespace Global.Support
Friend NotInheritable Class StyledMsgBoxShower
    ''' <summary>
    ''' Shows the message in a message box with the given buttons and icon and title (MsgBox), as the
    ''' invoice list shows its load errors, and gives back the answer.
    ''' </summary>
    Friend Shared Function Execute(ByVal message As String, ByVal style As Integer, ByVal title As Object) As MsgBoxResult
        Return MsgBox(message, CType(style, MsgBoxStyle), title)
    End Function
End Class
End Namespace
