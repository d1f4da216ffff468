Namespace Global.Support
    Partial Module RecordStore
        Partial Public Structure DefaultsRecord
            ''' <summary>
            ''' The names the invoice list and the invoice cover page read: the company whose records the
            ''' list shows (Current, ProductCode, CurrentId, RecordId) and the company's own details, which Product holds.
            ''' </summary>
            Public ReadOnly Property Current As Integer
                Get
                    Return MasterCompanyId
                End Get
            End Property

            Public ReadOnly Property ProductCode As Integer
                Get
                    Return MasterCompanyId
                End Get
            End Property

            Public ReadOnly Property CurrentId As Integer
                Get
                    Return MasterCompanyId
                End Get
            End Property

            Public ReadOnly Property RecordId As Integer
                Get
                    Return MasterCompanyId
                End Get
            End Property

            Public ReadOnly Property CompanyCode As String
                Get
                    Return RecordStore.Product.TaxNumber
                End Get
            End Property

            Public ReadOnly Property CompanyName As String
                Get
                    Return RecordStore.Product.CompanyName
                End Get
            End Property

            Public ReadOnly Property Address As String
                Get
                    Return RecordStore.Product.Address
                End Get
            End Property

            Public ReadOnly Property City As String
                Get
                    Return RecordStore.Product.City
                End Get
            End Property

            Public ReadOnly Property Province As String
                Get
                    Return RecordStore.Product.Provincia
                End Get
            End Property

            Public ReadOnly Property PostalCode As String
                Get
                    Return RecordStore.Product.PostalCode
                End Get
            End Property

            Public ReadOnly Property Phone As String
                Get
                    Return RecordStore.Product.Phone
                End Get
            End Property

            Public ReadOnly Property Fax As String
                Get
                    Return RecordStore.Product.Fax
                End Get
            End Property

            Public ReadOnly Property Email As String
                Get
                    Return RecordStore.Product.Email
                End Get
            End Property
        End Structure

        Partial Public Structure ProductRecord
            ''' <summary>The company whose records the invoice and received lists show, as Defaults holds it.</summary>
            Public ReadOnly Property CompanyCode As Integer
                Get
                    Return RecordStore.Defaults.MasterCompanyId
                End Get
            End Property

            Public ReadOnly Property CompanyId As Integer
                Get
                    Return RecordStore.Defaults.MasterCompanyId
                End Get
            End Property
        End Structure
    End Module
End Namespace
