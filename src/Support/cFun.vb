''' <summary>
''' Conversions that the normal-2 receipt applies to the document's values.
''' </summary>
Friend NotInheritable Class cFun
    ''' <summary>
    ''' The value as a whole number; Nothing, database nulls and text that is no number give 0.
    ''' </summary>
    Friend Shared Function [CInt](ByVal value As Object) As Integer
        If value Is Nothing OrElse IsDBNull(value) Then Return 0
        Return Convert.ToInt32(Val(value.ToString()))
    End Function
End Class
