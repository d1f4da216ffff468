' The program's table of translated messages is not part of this source. Like StringTable2, it is
' not decoded and no text is put in its place: every entry reads as String.Empty.
Namespace Global.Support
Friend NotInheritable Class PubTranslate
    Friend Shared Function Translate(ByVal index As Integer) As String
        Return String.Empty
    End Function
End Class
End Namespace
