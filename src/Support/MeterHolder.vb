Namespace Global.Support
Friend NotInheritable Class MeterHolder
    ''' <summary>
    ''' Shows the window as a modal dialog and gives back how it was closed.
    ''' </summary>
    Friend Shared Function Invoke(ByVal window As Form) As DialogResult
        Return window.ShowDialog()
    End Function

    Friend Shared Function Execute(ByVal window As Form) As DialogResult
        Return Invoke(window)
    End Function

    Friend Shared Function Run(ByVal window As Form) As DialogResult
        Return Invoke(window)
    End Function
End Class
End Namespace
