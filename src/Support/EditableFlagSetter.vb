Namespace Global.Support
Friend NotInheritable Class EditableFlagSetter
    ''' <summary>
    ''' Makes a text field editable (True) or read-only (False); other controls keep their state.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Control, ByVal value As Boolean)
        Dim box As TextBoxBase = TryCast(control, TextBoxBase)
        If box IsNot Nothing Then box.ReadOnly = Not value
    End Sub
End Class
End Namespace
