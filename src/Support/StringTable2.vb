' The program's string table is not part of this source. By the project's rule it is not decoded
' and no text is put in its place: every entry reads as String.Empty.
Namespace Global.Support
    Friend Module StringTable2
        Function GetString(ByVal index As Integer) As String
            Return String.Empty
        End Function
    End Module
End Namespace
