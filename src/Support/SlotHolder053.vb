Namespace Global.Support
Friend NotInheritable Class SlotHolder053
    ''' <summary>
    ''' Ticks or clears the check box.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal box As Object, ByVal checked As Boolean)
        box.Checked = checked
    End Sub

    Friend Shared Sub Apply(ByVal box As Object, ByVal checked As Boolean)
        Invoke(box, checked)
    End Sub
End Class
End Namespace
