Namespace Global.Support
Friend NotInheritable Class ComboBoxHolder
    ''' <summary>
    ''' No list box: Nothing until set. Callers assign it to let go of the box they read.
    ''' </summary>
    Friend Shared Selector As ComboBox
End Class
End Namespace
