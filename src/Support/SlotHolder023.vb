Namespace Global.Support
Friend NotInheritable Class SlotHolder023
    ''' <summary>
    ''' Lays out the window's controls again (PerformLayout) after its grid got new columns.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal window As Form)
        window.PerformLayout()
    End Sub

    Friend Shared Sub Attach(ByVal window As Form)
        Invoke(window)
    End Sub
End Class
End Namespace
