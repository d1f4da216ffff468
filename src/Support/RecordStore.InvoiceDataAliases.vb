Namespace Global.Support
    Partial Module RecordStore
        Partial Public Structure DefaultsRecord
            ''' <summary>
            ''' The kind of invoice whose rows the invoice data window lists (BatchType, the kind the
            ''' invoice list shows).
            ''' </summary>
            Public ReadOnly Property gINVOICE As Integer
                Get
                    Return BatchType
                End Get
            End Property
        End Structure

        Partial Public Structure ProductRecord
            ''' <summary>
            ''' The customer whose invoices the invoice data window's period report lists: the code
            ''' that its other period query puts at the same place of the same SQL text (Code).
            ''' </summary>
            Public ReadOnly Property CustomerId As String
                Get
                    Return Code
                End Get
            End Property
        End Structure
    End Module
End Namespace
