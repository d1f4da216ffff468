' Stand-in for System.Data.OleDb.OleDbParameter, OleDbParameterCollection and OleDbType (the
' Access database engine), which Mono ships unimplemented: values handed to SQLite in order.
Namespace Global.System.Data.OleDb
    Public Enum OleDbType
        [Integer] = 3
        WChar = 130
        VarChar = 200
    End Enum

    Public Class OleDbParameter
        Public Property ParameterName As String
        ''' <summary>
        ''' Starts at 0 here, not VarWChar as in the framework; binding to SQLite ignores it.
        ''' </summary>
        Public Property OleDbType As OleDbType
        Public Property Value As Object
    End Class

    Public Class OleDbParameterCollection
        Inherits Collections.ObjectModel.Collection(Of OleDbParameter)

        Public Overloads Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType) As OleDbParameter
            Dim p As New OleDbParameter() With {.ParameterName = parameterName, .OleDbType = oleDbType}
            Add(p)
            Return p
        End Function

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter() With {.ParameterName = parameterName, .Value = value}
            Add(p)
            Return p
        End Function
    End Class
End Namespace
