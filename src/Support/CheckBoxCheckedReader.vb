Namespace Global.Support
Friend NotInheritable Class CheckBoxCheckedReader
    ''' <summary>
    ''' True when the check box is checked.
    ''' </summary>
    Friend Shared Function Invoke(ByVal check As CheckBox) As Boolean
        Return check.Checked
    End Function
End Class
End Namespace
