Namespace Global.Support
Friend NotInheritable Class FormCloser
    ''' <summary>
    ''' Closes the window.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal window As Form)
        ' Close raises FormClosing, and a handler there can cancel it. A form shown without
        ' ShowDialog is disposed once it closes.
        window.Close()
    End Sub

    ''' <summary>
    ''' Attach, Execute and Run each forward unchanged to Invoke.
    ''' </summary>
    Friend Shared Sub Attach(ByVal window As Form)
        Invoke(window)
    End Sub

    Friend Shared Sub Execute(ByVal window As Form)
        Invoke(window)
    End Sub

    Friend Shared Sub Run(ByVal window As Form)
        Invoke(window)
    End Sub
End Class
End Namespace
