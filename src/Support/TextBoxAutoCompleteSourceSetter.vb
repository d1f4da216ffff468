Namespace Global.Support
Friend NotInheritable Class TextBoxAutoCompleteSourceSetter
    ''' <summary>
    ''' Sets where the text box's suggestions come from (AutoCompleteSource).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal box As TextBox, ByVal source As AutoCompleteSource)
        box.AutoCompleteSource = source
    End Sub
End Class
End Namespace
