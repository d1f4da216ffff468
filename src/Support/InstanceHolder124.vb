Namespace Global.Support
Friend NotInheritable Class InstanceHolder124
    ''' <summary>
    ''' Gives the text box the list its suggestions come from (AutoCompleteCustomSource).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal box As TextBox, ByVal items As AutoCompleteStringCollection)
        box.AutoCompleteCustomSource = items
    End Sub

    Friend Shared Sub Apply(ByVal box As TextBox, ByVal items As AutoCompleteStringCollection)
        Invoke(box, items)
    End Sub
End Class
End Namespace
