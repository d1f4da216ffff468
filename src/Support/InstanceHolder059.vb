Namespace Global.Support
Friend NotInheritable Class InstanceHolder059
    ''' <summary>
    ''' Sets the text box's AutoCompleteMode.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal box As TextBox, ByVal mode As AutoCompleteMode)
        box.AutoCompleteMode = mode
    End Sub

    Friend Shared Sub Apply(ByVal box As TextBox, ByVal mode As AutoCompleteMode)
        Invoke(box, mode)
    End Sub
End Class
End Namespace
