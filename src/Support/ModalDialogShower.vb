Namespace Global.Support
Friend NotInheritable Class ModalDialogShower
    ''' <summary>
    ''' Shows the window as a modal dialog and gives back how it was closed.
    ''' </summary>
    Friend Shared Function Invoke(ByVal window As Form) As DialogResult
        Return window.ShowDialog()
    End Function
End Class
End Namespace
