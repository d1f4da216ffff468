Namespace Global.Support
Friend NotInheritable Class DropDownStyleSetter
    ''' <summary>
    ''' Sets the combo box's drop-down style to the stored style number.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal combo As ComboBox, ByVal style As Integer)
        combo.DropDownStyle = CType(style, ComboBoxStyle)
    End Sub
End Class
End Namespace
