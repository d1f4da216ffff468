Namespace Global.Support
Friend NotInheritable Class QuoteHolder2
    ''' <summary>
    ''' Sets where the text box's suggestions come from (AutoCompleteSource).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal box As TextBox, ByVal source As AutoCompleteSource)
        box.AutoCompleteSource = source
    End Sub

    Friend Shared Sub Apply(ByVal box As TextBox, ByVal source As AutoCompleteSource)
        Invoke(box, source)
    End Sub
End Class
End Namespace
