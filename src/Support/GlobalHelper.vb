Namespace Global.Support
Friend NotInheritable Class GlobalHelper
    ''' <summary>
    ''' True when the document number is not a number, that is, the document has no number yet.
    ''' </summary>
    Friend Shared Function CheckAddProjectItem(ByVal number As String) As Boolean
        Return Not IsNumeric(number)
    End Function
End Class
End Namespace
