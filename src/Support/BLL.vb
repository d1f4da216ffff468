Namespace Global.Support
Friend NotInheritable Class BLL
    ''' <summary>
    ''' Empties the entry boxes of a closed window and of the panels inside it, so that nothing
    ''' typed into it is kept.
    ''' </summary>
    Friend Shared Sub ClearForm(ByVal window As Control)
        For Each entry As Control In window.Controls
            If TypeOf entry Is TextBoxBase Then entry.Text = ""
            ClearForm(entry)
        Next
    End Sub
End Class
End Namespace
