Namespace Global.Support
Friend NotInheritable Class MessageShower
    ''' <summary>
    ''' Shows the text in a message box and gives back how it was closed.
    ''' </summary>
    Friend Shared Function Invoke(ByVal text As String) As DialogResult
        Return MessageBox.Show(text)
    End Function
End Class
End Namespace
