Namespace Global.Support
''' <summary>
''' What the main window does with the program's windows when it loads and closes.
''' </summary>
Friend Module WindowLifecycle
    ''' <summary>
    ''' Closes the window, as Visual Basic's Unload statement did; Nothing is left alone.
    ''' </summary>
    Friend Sub Unload(ByVal window As Form)
        If window IsNot Nothing Then window.Close()
    End Sub

    ''' <summary>
    ''' Ends the user's session as logging out does: every other open window is disposed, so only
    ''' the given one stays. A snapshot is walked because disposing a window removes it from
    ''' OpenForms.
    ''' </summary>
    Friend Sub LogoutCheck(ByVal window As Form)
        For Each other As Form In Application.OpenForms.Cast(Of Form)().Except(New Form() {window}).ToList()
            other.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Keeps the window's state and its normal position and size in the per-user settings, in a
    ''' section named after the window.
    ''' </summary>
    Friend Sub SaveWindowSettings(ByVal window As Form)
        Dim bounds As Rectangle = If(window.WindowState = FormWindowState.Normal, window.Bounds, window.RestoreBounds)
        SettingsStore.WriteValue(window.Name, "WindowState", CStr(CInt(window.WindowState)))
        SettingsStore.WriteValue(window.Name, "Left", CStr(bounds.Left))
        SettingsStore.WriteValue(window.Name, "Top", CStr(bounds.Top))
        SettingsStore.WriteValue(window.Name, "Width", CStr(bounds.Width))
        SettingsStore.WriteValue(window.Name, "Height", CStr(bounds.Height))
    End Sub
End Module
End Namespace
