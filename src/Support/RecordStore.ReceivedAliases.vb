Namespace Global.Support
    Partial Module RecordStore
        Partial Public Structure DefaultsRecord
            ''' <summary>
            ''' The names the invoice list and the invoice cover page read: the company whose records the
            ''' list shows (Current, ProductCode, CurrentId, RecordId) and the company's own details, which Product holds.
            ''' </summary>
            Public ReadOnly Property Current As Integer
                Get
                    ' MasterCompanyId here is this DefaultsRecord's own value, while the company
                    ' details below read the module's Product. Current, ProductCode, CurrentId and
                    ' RecordId all give that one id.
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
                    ' This CompanyCode is the tax number as text. ProductRecord.CompanyCode, by
                    ' contrast, is the Integer company id.
                    Return RecordStore.Product.TaxNumber
                End Get
            End Property

            Public ReadOnly Property CompanyName As String
                Get
                    ' CompanyName, Address, City and the rest are read through RecordStore.Product
                    ' each time, so they match whatever Product holds at that moment.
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
                    ' Province reads the field named Provincia.
                    Return RecordStore.Product.Provincia
                End Get
            End Property

            Public ReadOnly Property PostalCode As String
                Get
                    ' PostalCode gives the same field as the receipts' ZipCode.
                    Return RecordStore.Product.PostalCode
                End Get
            End Property

            Public ReadOnly Property Phone As String
                Get
                    ' Phone, Fax and Email pass their fields through unchanged.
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

            ''' <summary>
            ''' The slip window's print settings and switches under the names it keeps them by in Defaults:
            ''' each reads and writes the field in Product that holds it.
            ''' </summary>
            Public ReadOnly Property SlipFormat As Integer
                Get
                    ' SlipFormat and DirectPrint are read-only here; only the SlipSetting values
                    ' can be written through Defaults.
                    Return RecordStore.Product.SlipFormat
                End Get
            End Property

            Public ReadOnly Property DirectPrint As Boolean
                Get
                    Return RecordStore.Product.DirectPrint
                End Get
            End Property

            Public Property SlipSetting01 As String
                Get
                    Return RecordStore.Product.SlipSetting01
                End Get
                Set(ByVal value As String)
                    ' ProductRecord is a structure, so this assignment compiles only because
                    ' Product is a module field rather than a property. The value therefore lands
                    ' in the shared record, and every later read through Defaults or Product sees
                    ' it, whichever DefaultsRecord instance it was set through.
                    RecordStore.Product.SlipSetting01 = value
                End Set
            End Property

            Public Property SlipSetting02 As String
                Get
                    Return RecordStore.Product.SlipSetting02
                End Get
                Set(ByVal value As String)
                    ' Each SlipSetting pair writes and reads back the same Product field, so a
                    ' value set is the value read back.
                    RecordStore.Product.SlipSetting02 = value
                End Set
            End Property

            Public Property SlipSetting03 As String
                Get
                    Return RecordStore.Product.SlipSetting03
                End Get
                Set(ByVal value As String)
                    RecordStore.Product.SlipSetting03 = value
                End Set
            End Property

            Public Property SlipSetting04 As String
                Get
                    Return RecordStore.Product.SlipSetting04
                End Get
                Set(ByVal value As String)
                    RecordStore.Product.SlipSetting04 = value
                End Set
            End Property

            Public Property SlipSetting05 As String
                Get
                    Return RecordStore.Product.SlipSetting05
                End Get
                Set(ByVal value As String)
                    RecordStore.Product.SlipSetting05 = value
                End Set
            End Property

            Public Property SlipSetting06 As String
                Get
                    Return RecordStore.Product.SlipSetting06
                End Get
                Set(ByVal value As String)
                    RecordStore.Product.SlipSetting06 = value
                End Set
            End Property

            Public Property SlipSetting07 As String
                Get
                    Return RecordStore.Product.SlipSetting07
                End Get
                Set(ByVal value As String)
                    RecordStore.Product.SlipSetting07 = value
                End Set
            End Property

            Public Property SlipSetting08 As String
                Get
                    Return RecordStore.Product.SlipSetting08
                End Get
                Set(ByVal value As String)
                    RecordStore.Product.SlipSetting08 = value
                End Set
            End Property

            Public Property SlipSetting09 As String
                Get
                    Return RecordStore.Product.SlipSetting09
                End Get
                Set(ByVal value As String)
                    RecordStore.Product.SlipSetting09 = value
                End Set
            End Property

            Public Property SlipSetting10 As String
                Get
                    Return RecordStore.Product.SlipSetting10
                End Get
                Set(ByVal value As String)
                    RecordStore.Product.SlipSetting10 = value
                End Set
            End Property

            Public Property SlipSetting11 As String
                Get
                    Return RecordStore.Product.SlipSetting11
                End Get
                Set(ByVal value As String)
                    RecordStore.Product.SlipSetting11 = value
                End Set
            End Property

            Public Property SlipSetting12 As String
                Get
                    Return RecordStore.Product.SlipSetting12
                End Get
                Set(ByVal value As String)
                    RecordStore.Product.SlipSetting12 = value
                End Set
            End Property

            Public Property SlipSetting13 As Byte
                Get
                    ' SlipSetting13 is a Byte, so any number outside 0 to 255 fails when it is
                    ' converted to Byte, before the setter runs.
                    Return RecordStore.Product.SlipSetting13
                End Get
                Set(ByVal value As Byte)
                    RecordStore.Product.SlipSetting13 = value
                End Set
            End Property

            Public Property SlipSetting14 As String
                Get
                    Return RecordStore.Product.SlipSetting14
                End Get
                Set(ByVal value As String)
                    RecordStore.Product.SlipSetting14 = value
                End Set
            End Property

            Public Property SlipSetting15 As String
                Get
                    Return RecordStore.Product.SlipSetting15
                End Get
                Set(ByVal value As String)
                    RecordStore.Product.SlipSetting15 = value
                End Set
            End Property

            Public Property SlipSetting16 As Byte
                Get
                    ' SlipSetting16 is also a Byte, held within 0 to 255.
                    Return RecordStore.Product.SlipSetting16
                End Get
                Set(ByVal value As Byte)
                    RecordStore.Product.SlipSetting16 = value
                End Set
            End Property

            Public Property SlipSetting17 As Byte
                Get
                    ' SlipSetting17 is the third Byte setting, with the same 0 to 255 range.
                    Return RecordStore.Product.SlipSetting17
                End Get
                Set(ByVal value As Byte)
                    RecordStore.Product.SlipSetting17 = value
                End Set
            End Property
        End Structure

        Partial Public Structure ProductRecord
            ''' <summary>The company whose records the invoice and received lists show, as Defaults holds it.</summary>
            Public ReadOnly Property CompanyCode As Integer
                Get
                    ' This reads through the module's Defaults, not this record, so every
                    ' ProductRecord, copy or not, gives the id Defaults holds now. For example,
                    ' with Defaults.MasterCompanyId at 3, CompanyCode and CompanyId both give 3.
                    Return RecordStore.Defaults.MasterCompanyId
                End Get
            End Property

            Public ReadOnly Property CompanyId As Integer
                Get
                    ' CompanyId gives the same id as CompanyCode.
                    Return RecordStore.Defaults.MasterCompanyId
                End Get
            End Property
        End Structure
    End Module
End Namespace
