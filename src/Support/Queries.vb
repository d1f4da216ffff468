Namespace Global.BelriRia
''' <summary>
''' The kinds of invoice transaction that the printed invoices tell apart.
''' </summary>
Friend Module Queries
    ''' <summary>
    ''' The invoice transaction types; a return type gives back what its sale type took.
    ''' </summary>
    Friend Enum InvTransType
        Cash = 1
        Credit = 2
        Visa = 3
        CashReturn = 4
        CreditReturn = 5
        VisaReturn = 6
    End Enum

    ''' <summary>
    ''' True when the invoice type is a cash return; with no type given, False.
    ''' </summary>
    Friend Function IsInvTransTypeCashReturn(Optional ByVal invoiceTypeId As Integer = 0) As Boolean
        Return invoiceTypeId = InvTransType.CashReturn
    End Function

    ''' <summary>
    ''' True when the invoice type is a card (Visa) return; with no type given, False.
    ''' </summary>
    Friend Function IsInvTransTypeVisaReturn(Optional ByVal invoiceTypeId As Integer = 0) As Boolean
        Return invoiceTypeId = InvTransType.VisaReturn
    End Function

    ''' <summary>
    ''' True when the invoice type is a credit return; with no type given, False.
    ''' </summary>
    Friend Function IsInvTransTypeCreditReturn(Optional ByVal invoiceTypeId As Integer = 0) As Boolean
        Return invoiceTypeId = InvTransType.CreditReturn
    End Function
End Module
End Namespace
