Namespace Global.Support
Friend NotInheritable Class FormatStringSetter
    ''' <summary>
    ''' Sets the format text of the display format.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal format As DevExpress.Utils.FormatInfo, ByVal formatString As String)
        format.FormatString = formatString
    End Sub
End Class
End Namespace
