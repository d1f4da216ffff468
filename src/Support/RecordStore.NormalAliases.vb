Namespace Global.Support
    Partial Module RecordStore
        Partial Public Structure DefaultsRecord
            ' The company's details under the names that the normal, tax 5x9, tax A5, 5-layer and
            ' 6-layer receipts read them by in Defaults: each returns the field of Product (the company
            ' record) that holds it.
            Public ReadOnly Property CompanyNameEnglish As String
                Get
                    Return Product.CompanyNameEnglish
                End Get
            End Property

            Public ReadOnly Property Country As String
                Get
                    Return Product.Country
                End Get
            End Property

            Public ReadOnly Property District As String
                Get
                    Return Product.Area
                End Get
            End Property

            Public ReadOnly Property UseArabicLabels As Boolean
                Get
                    Return Product.UseLocalLabels
                End Get
            End Property
        End Structure

        Partial Public Structure ProductRecord
            ''' <summary>
            ''' What the normal-1 receipt prints one record for, read through the print settings
            ''' (PrintInfo): the lines of the invoice printed, the invoice window's item grid.
            ''' </summary>
            Public ReadOnly Property Items As System.Windows.Forms.DataGridViewRowCollection
                Get
                    Return ReportContext.ActiveDocument.InvoiceDetail._dataGridView.Rows
                End Get
            End Property

            ' The company record's fields under the other names that those receipts read them by.
            Public ReadOnly Property Address1 As String
                Get
                    Return Address
                End Get
            End Property

            Public ReadOnly Property AddressLine1 As String
                Get
                    Return Address
                End Get
            End Property

            Public ReadOnly Property CompanySubtitle As String
                Get
                    Return Tagline
                End Get
            End Property

            Public ReadOnly Property CompanyTagline As String
                Get
                    Return Tagline
                End Get
            End Property

            Public ReadOnly Property Fax1 As String
                Get
                    Return Fax
                End Get
            End Property

            Public ReadOnly Property LogoFileName As String
                Get
                    Return LogoFile
                End Get
            End Property

            Public ReadOnly Property LogoPath As String
                Get
                    Return LogoFile
                End Get
            End Property

            Public ReadOnly Property PinCode As String
                Get
                    Return PostalCode
                End Get
            End Property

            Public ReadOnly Property PostCode As String
                Get
                    Return PostalCode
                End Get
            End Property

            Public ReadOnly Property ShowContactLabels As Boolean
                Get
                    Return UseLocalLabels
                End Get
            End Property

            Public ReadOnly Property ShowContacts As Boolean
                Get
                    Return UseLocalLabels
                End Get
            End Property

            Public ReadOnly Property State As String
                Get
                    Return Country
                End Get
            End Property

            Public ReadOnly Property TradingName As String
                Get
                    Return TradeName
                End Get
            End Property

            Public ReadOnly Property VatNumber As String
                Get
                    Return TaxNumber
                End Get
            End Property
        End Structure
    End Module
End Namespace
