Namespace Global.Support
''' <summary>
''' One data row read by field name, as a record set's current record.
''' </summary>
Friend NotInheritable Class FieldRecord
    Friend Row As DataRow

    ''' <summary>
    ''' The field's value.
    ''' </summary>
    Friend Function Get_Fields(ByVal name As String) As Object
        Return Row(name)
    End Function

    ''' <summary>
    ''' The field's value as a number; an empty field gives 0.
    ''' </summary>
    Friend Function Get_Fields_Double(ByVal name As String) As Double
        Dim value As Object = Row(name)
        If value Is Nothing OrElse IsDBNull(value) Then Return 0
        Return CDbl(value)
    End Function
End Class
End Namespace
