Namespace Global.Support
Friend NotInheritable Class MdiParentSetter
    ''' <summary>
    ''' Makes the window a child of the main window (MdiParent).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal window As Form, ByVal parent As Form)
        window.MdiParent = parent
    End Sub
End Class
End Namespace
