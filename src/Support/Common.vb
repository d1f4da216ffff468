''' <summary>
''' File helpers that the windows share.
''' </summary>
Friend NotInheritable Class Common
    ''' <summary>
    ''' The bill type (the invoice window's bill type box value) of an export invoice from an
    ''' export-oriented unit.
    ''' </summary>
    Friend Const Exportinvoice_EOU As Integer = 2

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
End Class
