Namespace Global.Support
''' <summary>
''' Program-wide switches and values that the windows share.
''' </summary>
Friend NotInheritable Class AppFlags
    ''' <summary>
    ''' True while the program is not registered: it starts so and only frmRegister's check
    ''' clears it. Settings and print layouts then take their fixed values, not the stored ones.
    ''' </summary>
    Friend Shared IsQuietMode As Boolean = True
    ''' <summary>
    ''' When set, the main window closes without asking the user to confirm.
    ''' </summary>
    Friend Shared CloseCheck As Boolean
End Class
End Namespace
