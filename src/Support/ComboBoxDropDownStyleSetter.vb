Namespace Global.Support
Friend NotInheritable Class ComboBoxDropDownStyleSetter
    ''' <summary>
    ''' Sets the combo box's drop-down style.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal combo As ComboBox, ByVal style As ComboBoxStyle)
        combo.DropDownStyle = style
    End Sub
End Class
End Namespace
