Namespace Global.Support
Friend NotInheritable Class ComboBoxTextSetter
    ''' <summary>
    ''' Sets the combo box's text, which selects the list item with that text.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal combo As ComboBox, ByVal text As String)
        combo.Text = text
    End Sub
End Class
End Namespace
