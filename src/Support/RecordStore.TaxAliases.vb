Namespace Global.Support
    Partial Module RecordStore
        Partial Public Structure DefaultsRecord
            ' The company's details and print switches under the names that the tax receipts read
            ' them by in Defaults: each returns the field that holds it (in Product, the company record).
            Public ReadOnly Property Activity As String
                Get
                    ' Each getter reads Product when it is called and keeps no copy, so a change
                    ' to the company record shows on the next read. Profession reads the same
                    ' Activity field.
                    Return Product.Activity
                End Get
            End Property

            ''' <summary>
            ''' Like every alias in this file it is read-only, so the address format switch has to
            ''' be set on Product.
            ''' </summary>
            Public ReadOnly Property AltAddressFormat As Boolean
                Get
                    Return Product.AltAddressFormat
                End Get
            End Property

            ''' <summary>
            ''' CompanyTitle always gives CompanyName, never TradeName. Choosing between the two by
            ''' UseTradeName is up to the caller, since this getter never looks at that switch.
            ''' </summary>
            Public ReadOnly Property CompanyTitle As String
                Get
                    Return Product.CompanyName
                End Get
            End Property

            Public ReadOnly Property EmailAddress As String
                Get
                    Return Product.Email
                End Get
            End Property

            ''' <summary>
            ''' Fax1 and FaxNumber both return Product.Fax, so the two names always agree. Fax2 is
            ''' the only one that reads the second fax field.
            ''' </summary>
            Public ReadOnly Property Fax1 As String
                Get
                    Return Product.Fax
                End Get
            End Property

            Public ReadOnly Property Fax2 As String
                Get
                    Return Product.Fax2
                End Get
            End Property

            ''' <summary>
            ''' This is the same field as Fax1, kept under the second name that some receipts use.
            ''' </summary>
            Public ReadOnly Property FaxNumber As String
                Get
                    Return Product.Fax
                End Get
            End Property

            ''' <summary>
            ''' FooterNote, FooterText and ReceiptFooter are three names for Product.FooterText, so
            ''' changing that one field changes all three.
            ''' </summary>
            Public ReadOnly Property FooterNote As String
                Get
                    Return Product.FooterText
                End Get
            End Property

            Public ReadOnly Property FooterText As String
                Get
                    Return Product.FooterText
                End Get
            End Property

            ''' <summary>
            ''' HeaderNote reads the second header text (HeaderText2), while
            ''' ProductRecord.HeaderText below reads HeaderText1. The two header names therefore
            ''' give different fields.
            ''' </summary>
            Public ReadOnly Property HeaderNote As String
                Get
                    Return Product.HeaderText2
                End Get
            End Property

            ''' <summary>
            ''' LogoFileName and LogoPath read LogoFile, a member of Defaults itself. They are the
            ''' only getters in this structure that do not go through Product.
            ''' </summary>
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

            Public ReadOnly Property Mobile As String
                Get
                    Return Product.Mobile
                End Get
            End Property

            Public ReadOnly Property Number As String
                Get
                    Return Product.Number
                End Get
            End Property

            ''' <summary>
            ''' Phone1 maps to Product.Phone, the field with no digit, as ProductRecord.Phone1 does.
            ''' Phone2 is the only name for the second phone field.
            ''' </summary>
            Public ReadOnly Property Phone1 As String
                Get
                    Return Product.Phone
                End Get
            End Property

            Public ReadOnly Property Phone2 As String
                Get
                    Return Product.Phone2
                End Get
            End Property

            ''' <summary>
            ''' PostCode reads PostalCode, the same field ProductRecord.ZipCode returns, so both
            ''' names give the same value.
            ''' </summary>
            Public ReadOnly Property PostCode As String
                Get
                    Return Product.PostalCode
                End Get
            End Property

            ''' <summary>
            ''' This returns Activity too, so Profession and Activity can never differ.
            ''' </summary>
            Public ReadOnly Property Profession As String
                Get
                    Return Product.Activity
                End Get
            End Property

            Public ReadOnly Property ReceiptFooter As String
                Get
                    Return Product.FooterText
                End Get
            End Property

            ''' <summary>
            ''' Each Show getter passes Product's flag of the same name straight through, except
            ''' ShowTaxNumber further down.
            ''' </summary>
            Public ReadOnly Property ShowCashier As Boolean
                Get
                    Return Product.ShowCashier
                End Get
            End Property

            Public ReadOnly Property ShowCompanyName As Boolean
                Get
                    Return Product.ShowCompanyName
                End Get
            End Property

            Public ReadOnly Property ShowFooterNote As Boolean
                Get
                    Return Product.ShowFooterNote
                End Get
            End Property

            Public ReadOnly Property ShowHeaderNote As Boolean
                Get
                    Return Product.ShowHeaderNote
                End Get
            End Property

            Public ReadOnly Property ShowLogo As Boolean
                Get
                    Return Product.ShowLogo
                End Get
            End Property

            Public ReadOnly Property ShowPhoneLabels As Boolean
                Get
                    Return Product.ShowPhoneLabels
                End Get
            End Property

            Public ReadOnly Property ShowPhones As Boolean
                Get
                    Return Product.ShowPhones
                End Get
            End Property

            Public ReadOnly Property ShowSignature As Boolean
                Get
                    Return Product.ShowSignature
                End Get
            End Property

            ''' <summary>
            ''' The name differs from the field here: ShowTaxNumber reads Product.ShowTaxId, the
            ''' same value that ProductRecord.ShowTaxNumber gives.
            ''' </summary>
            Public ReadOnly Property ShowTaxNumber As Boolean
                Get
                    Return Product.ShowTaxId
                End Get
            End Property

            ''' <summary>
            ''' The signature image path comes from Product, unlike the logo path, which Defaults
            ''' holds itself.
            ''' </summary>
            Public ReadOnly Property SignatureFile As String
                Get
                    Return Product.SignatureFile
                End Get
            End Property

            ''' <summary>
            ''' TaxDetails is a separate field from the tax number that TaxId, TaxInfo and TaxNumber
            ''' return.
            ''' </summary>
            Public ReadOnly Property TaxDetails As String
                Get
                    Return Product.TaxDetails
                End Get
            End Property

            ''' <summary>
            ''' TaxId, TaxInfo and TaxNumber all read Product.TaxNumber, so any of the three names
            ''' gives the same text.
            ''' </summary>
            Public ReadOnly Property TaxId As String
                Get
                    Return Product.TaxNumber
                End Get
            End Property

            Public ReadOnly Property TaxInfo As String
                Get
                    Return Product.TaxNumber
                End Get
            End Property

            Public ReadOnly Property TaxNumber As String
                Get
                    Return Product.TaxNumber
                End Get
            End Property

            ''' <summary>
            ''' Town reads Product.City.
            ''' </summary>
            Public ReadOnly Property Town As String
                Get
                    Return Product.City
                End Get
            End Property

            Public ReadOnly Property TradeName As String
                Get
                    Return Product.TradeName
                End Get
            End Property

            ''' <summary>
            ''' This flag is only passed through. Neither CompanyTitle nor TradeName consults it.
            ''' </summary>
            Public ReadOnly Property UseTradeName As Boolean
                Get
                    Return Product.UseTradeName
                End Get
            End Property

            Public ReadOnly Property Website As String
                Get
                    Return Product.Website
                End Get
            End Property
        End Structure

        Partial Public Structure ProductRecord
            ' The company record's fields under the other names that the tax receipts read them by.
            Public ReadOnly Property BranchName As String
                Get
                    ' These getters read the record's own fields, so on a copy of the structure
                    ' they return that copy's values, not those of the record held elsewhere.
                    Return Branch
                End Get
            End Property

            Public ReadOnly Property District As String
                Get
                    ' District reads Area.
                    Return Area
                End Get
            End Property

            ''' <summary>
            ''' Header1 and Header2 read HeaderLine1 and HeaderLine2, which are fields apart from
            ''' HeaderText1 and HeaderText2.
            ''' </summary>
            Public ReadOnly Property Header1 As String
                Get
                    Return HeaderLine1
                End Get
            End Property

            Public ReadOnly Property Header2 As String
                Get
                    Return HeaderLine2
                End Get
            End Property

            ''' <summary>
            ''' HeaderText gives only HeaderText1. Defaults.HeaderNote is the name that reaches
            ''' HeaderText2.
            ''' </summary>
            Public ReadOnly Property HeaderText As String
                Get
                    Return HeaderText1
                End Get
            End Property

            ''' <summary>
            ''' LocalFormat and UseShortLabels both return UseLocalLabels, so the two switches
            ''' cannot be set apart.
            ''' </summary>
            Public ReadOnly Property LocalFormat As Boolean
                Get
                    Return UseLocalLabels
                End Get
            End Property

            Public ReadOnly Property Phone1 As String
                Get
                    Return Phone
                End Get
            End Property

            ''' <summary>
            ''' Each Print getter returns the matching Show field: PrintLogo gives ShowLogo and
            ''' PrintStamp gives ShowStamp.
            ''' </summary>
            Public ReadOnly Property PrintLogo As Boolean
                Get
                    Return ShowLogo
                End Get
            End Property

            Public ReadOnly Property PrintStamp As Boolean
                Get
                    Return ShowStamp
                End Get
            End Property

            ''' <summary>
            ''' PrintTopDate and ShowReceiptDate both return ShowDate, so the top date and the
            ''' receipt date are switched on and off together.
            ''' </summary>
            Public ReadOnly Property PrintTopDate As Boolean
                Get
                    Return ShowDate
                End Get
            End Property

            ''' <summary>
            ''' Province reads the field Provincia.
            ''' </summary>
            Public ReadOnly Property Province As String
                Get
                    Return Provincia
                End Get
            End Property

            ''' <summary>
            ''' This always gives CompanyName, whatever UseTradeName holds.
            ''' </summary>
            Public ReadOnly Property ReceiptCompanyName As String
                Get
                    Return CompanyName
                End Get
            End Property

            Public ReadOnly Property RegistrationNumber As String
                Get
                    Return RegistrationNo
                End Get
            End Property

            ''' <summary>
            ''' Road reads Street.
            ''' </summary>
            Public ReadOnly Property Road As String
                Get
                    Return Street
                End Get
            End Property

            Public ReadOnly Property ShowReceiptDate As Boolean
                Get
                    Return ShowDate
                End Get
            End Property

            ''' <summary>
            ''' This reads ShowTaxId, the same flag that Defaults.ShowTaxNumber passes on.
            ''' </summary>
            Public ReadOnly Property ShowTaxNumber As Boolean
                Get
                    Return ShowTaxId
                End Get
            End Property

            Public ReadOnly Property TaxId As String
                Get
                    Return TaxNumber
                End Get
            End Property

            Public ReadOnly Property UseShortLabels As Boolean
                Get
                    Return UseLocalLabels
                End Get
            End Property

            ''' <summary>
            ''' ZipCode and Defaults.PostCode both end at PostalCode.
            ''' </summary>
            Public ReadOnly Property ZipCode As String
                Get
                    Return PostalCode
                End Get
            End Property
        End Structure
    End Module
End Namespace
