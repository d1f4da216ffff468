''' <summary>
''' Small conversions the quotation window uses to build its service records: new serial IDs,
''' database fields read as Boolean or Integer, and values written into a command's argument list.
''' </summary>
Public Class clsCommon

    ''' <summary>
    ''' A new ID for a master record: the current date and time to the millisecond.
    ''' </summary>
    Public Shared Function CreateIDs(ByVal masterId As EnumMaster.MasterIDs) As String
        Return Now.ToString("yyyyMMddHHmmssfff")
    End Function

    ''' <summary>
    ''' A database field as Boolean; an empty or missing field is False.
    ''' </summary>
    Public Shared Function ConvertToBooleanField(ByVal value As Object) As Boolean
        If value Is Nothing OrElse IsDBNull(value) OrElse Trim(CStr(value)) = "" Then Return False
        Return CBool(value)
    End Function

    ''' <summary>
    ''' A database field as Integer; an empty or missing field is 0.
    ''' </summary>
    Public Shared Function ConvertToIntegerField(ByVal value As Object) As Integer
        If value Is Nothing OrElse IsDBNull(value) OrElse Trim(CStr(value)) = "" Then Return 0
        Return CInt(Val(value))
    End Function

    ''' <summary>
    ''' A flag or number as it goes into a command's argument list: True is 1, False is 0.
    ''' </summary>
    Public Shared Function ConvertToCField(ByVal value As Object) As String
        If TypeOf value Is Boolean Then Return If(CBool(value), "1", "0")
        Return CStr(Val(value))
    End Function

End Class
