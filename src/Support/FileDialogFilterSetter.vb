Namespace Global.Support
Friend NotInheritable Class FileDialogFilterSetter
    ''' <summary>
    ''' Sets the file types that the file dialog offers.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal dialog As FileDialog, ByVal filter As String)
        dialog.Filter = filter
    End Sub
End Class
End Namespace
