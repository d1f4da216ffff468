Namespace Global.Support
''' <summary>
''' The program's message and query texts by section, number and language. The table they come
''' from is not part of this source: like StringTable2, every text reads empty.
''' </summary>
Friend NotInheritable Class BXSMsg
    ''' <summary>
    ''' The supplier issue text of the section and number in the language, for the caption field.
    ''' </summary>
    Friend Shared Function XuatHangNCC(ByVal section As Integer, ByVal number As String, ByVal language As Integer, ByVal caption As String) As String
        Return String.Empty
    End Function
End Class
End Namespace
