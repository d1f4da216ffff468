Namespace Global.Support
''' <summary>
''' The query texts, procedure name, column names and number formats that the invoice window's
''' numbering and settings code reads. The program's files hold no value for them, so each is
''' empty.
''' </summary>
Friend NotInheritable Class Resources
    Friend Shared Function InvoiceNumberQuery() As String
        Return String.Empty
    End Function

    Friend Shared Function NextInvoiceNoQuery() As String
        Return String.Empty
    End Function

    Friend Shared Function GetDueDate() As String
        Return String.Empty
    End Function

    Friend Shared Function prcInsertSetting() As String
        Return String.Empty
    End Function

    Friend Shared Function ItemCode() As String
        Return String.Empty
    End Function

    Friend Shared Function Quantity() As String
        Return String.Empty
    End Function

    Friend Shared Function Weight() As String
        Return String.Empty
    End Function

    Friend Shared Function Purity() As String
        Return String.Empty
    End Function

    Friend Shared Function StatusColumn() As String
        Return String.Empty
    End Function

    Friend Shared Function StatusDateColumn() As String
        Return String.Empty
    End Function

    Friend Shared Function InvoicePrefix() As String
        Return String.Empty
    End Function

    Friend Shared Function YearFormat() As String
        Return String.Empty
    End Function

    Friend Shared Function ZeroPadding() As String
        Return String.Empty
    End Function
End Class
End Namespace
