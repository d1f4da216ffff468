Namespace Global.Support
Friend NotInheritable Class DialogShower
    ''' <summary>
    ''' Shows the dialog and gives back how it was closed.
    ''' </summary>
    Friend Shared Function Invoke(ByVal dialog As CommonDialog) As DialogResult
        Return dialog.ShowDialog()
    End Function
End Class
End Namespace
