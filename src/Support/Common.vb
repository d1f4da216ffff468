''' <summary>
''' File helpers that the windows share.
''' </summary>
Friend NotInheritable Class Common
    ''' <summary>
    ''' True when a file is at the path.
    ''' </summary>
    Friend Shared Function IsFileExist(ByVal path As String) As Boolean
        Return IO.File.Exists(path)
    End Function

    ''' <summary>
    ''' The value as text; Nothing and database nulls give an empty string.
    ''' </summary>
    Friend Shared Function ObjectToString(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return value.ToString()
    End Function
    ''' The font whose family the windows' titles are drawn in.
    ''' </summary>
    Friend Shared ReadOnly FontNormal As Font = SystemFonts.DefaultFont

    ''' <summary>
    ''' The program's list of open windows.
    ''' </summary>
    Friend NotInheritable Class DrtDataBaseInfo
        Friend Shared ReadOnly OpenWindows As New List(Of Form)

        ''' <summary>
        ''' A window that closes leaves the list, so the list holds no reference to it.
        ''' </summary>
        Friend Shared Sub checkform_inslist(ByVal window As Form)
            OpenWindows.Remove(window)
        End Sub
    End Class
End Class
