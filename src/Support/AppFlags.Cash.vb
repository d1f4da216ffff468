Namespace Global.Support
Partial Friend NotInheritable Class AppFlags
    ''' <summary>
    ''' Set by the tender window's save-and-print and receipt buttons, cleared when it opens: the
    ''' cash window then opens the slip window for the sale it saved.
    ''' </summary>
    Friend Shared IsPrintRequested As Boolean
End Class
End Namespace
