Namespace Global.Support
Friend NotInheritable Class BoolConverter
    ''' <summary>
    ''' Whether the check box is checked.
    ''' </summary>
    Friend Shared Function Invoke(ByVal box As CheckBox) As Boolean
        Return box.Checked
    End Function

    Friend Shared Function Apply(ByVal box As CheckBox) As Boolean
        Return Invoke(box)
    End Function

    Friend Shared Function Execute(ByVal box As CheckBox) As Boolean
        Return Invoke(box)
    End Function

    Friend Shared Function Run(ByVal box As CheckBox) As Boolean
        Return Invoke(box)
    End Function

    Friend Shared Function ToBoolean(ByVal box As CheckBox) As Boolean
        Return Invoke(box)
    End Function
End Class
End Namespace
