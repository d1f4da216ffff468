Namespace Global.Support
Friend NotInheritable Class WindowCenterer
    ''' <summary>
    ''' Places the window in the middle of its screen's working area (modMain.SetControlLocation).
    ''' </summary>
    Friend Shared Sub Invoke(ByVal window As Form)
        Global.BelriRia.modMain.SetControlLocation(window)
    End Sub
End Class
End Namespace
