Namespace Global.Support
Friend NotInheritable Class AutoCompleteSourceSetter
    ''' <summary>
    ''' Gives the text box the list its suggestions come from (AutoCompleteCustomSource).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal box As TextBox, ByVal items As AutoCompleteStringCollection)
        box.AutoCompleteCustomSource = items
    End Sub
End Class
End Namespace
