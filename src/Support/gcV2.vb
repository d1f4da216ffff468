Namespace Global.Support
''' <summary>
''' The program's message texts by number.
''' </summary>
Friend NotInheritable Class gcV2
    ''' <summary>
    ''' The translated text of the message number, or the given text when the translated-message
    ''' table has none. The style and the flag are how the caller shows the message; the text does
    ''' not depend on them.
    ''' </summary>
    Friend Shared Function MessageText(ByVal number As Integer, ByVal text As String, Optional ByVal style As MsgBoxStyle = MsgBoxStyle.OkOnly, Optional ByVal flag As Boolean = False) As String
        Dim translated As String = PubTranslate.Translate(number)
        If translated = "" Then Return text
        Return translated
    End Function
End Class
End Namespace
