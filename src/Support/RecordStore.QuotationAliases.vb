Namespace Global.Support
    Partial Module RecordStore
        Partial Public Structure DefaultsRecord
            ' The company's details and print switches under the names that the quotation reports read
            ' them by in Defaults: each returns the field of Product (the company record) that holds it.
            Public ReadOnly Property Address1 As String
                Get
                    ' Each getter here reads the module's Product at the moment of the call and
                    ' keeps nothing in this structure, so a change to Product shows on the next
                    ' read. Address1 and Street both give Product.Street, so the two always agree.
                    Return Product.Street
                End Get
            End Property

            Public ReadOnly Property Address2 As String
                Get
                    ' Address2 is the building, not a second street line: Product.Building.
                    Return Product.Building
                End Get
            End Property

            Public ReadOnly Property Address3 As String
                Get
                    ' Address3 and StreetNumber both give Product.Number, so a report may print
                    ' the house number under either name.
                    Return Product.Number
                End Get
            End Property

            Public ReadOnly Property Address4 As String
                Get
                    ' Address4 is Product.Apartment.
                    Return Product.Apartment
                End Get
            End Property

            Public ReadOnly Property Street As String
                Get
                    Return Product.Street
                End Get
            End Property

            Public ReadOnly Property StreetNumber As String
                Get
                    Return Product.Number
                End Get
            End Property

            Public ReadOnly Property State As String
                Get
                    ' The quotation's State is the Region field; there is no separate state field
                    ' behind it.
                    Return Product.Region
                End Get
            End Property

            Public ReadOnly Property CompanyShortName As String
                Get
                    Return Product.ShortName
                End Get
            End Property

            Public ReadOnly Property DistinctiveTitle As String
                Get
                    ' DistinctiveTitle is the trade name, which is a different field from
                    ' CompanyShortName's ShortName.
                    Return Product.TradeName
                End Get
            End Property

            Public ReadOnly Property TaxRegistrationNo As String
                Get
                    ' TaxRegistrationNo, the receipts' GstNo and the list's CompanyCode all give
                    ' Product.TaxNumber.
                    Return Product.TaxNumber
                End Get
            End Property

            Public ReadOnly Property HeaderText As String
                Get
                    ' Only the first header text comes through here; the second is read as
                    ' ProductRecord.SubHeaderText.
                    Return Product.HeaderText1
                End Get
            End Property

            Public ReadOnly Property FichierLogo As String
                Get
                    Return Product.LogoFile
                End Get
            End Property

            Public ReadOnly Property TexteTampon As String
                Get
                    Return Product.StampText
                End Get
            End Property

            Public ReadOnly Property ShowFullAddress As Boolean
                Get
                    ' The switches are passed through unchanged. A switch never set in Product
                    ' reads as False, the Boolean default.
                    Return Product.ShowFullAddress
                End Get
            End Property

            Public ReadOnly Property UseLocalLabels As Boolean
                Get
                    Return Product.UseLocalLabels
                End Get
            End Property

            Public ReadOnly Property IsAbroad As Boolean
                Get
                    Return Product.IsForeign
                End Get
            End Property

            Public ReadOnly Property ShowHeaderText As Boolean
                Get
                    ' ProductRecord.ShowHeaderText reads the same PrintHeaderText field, so both
                    ' names follow one setting.
                    Return Product.PrintHeaderText
                End Get
            End Property

            Public ReadOnly Property AfficherLogo As Boolean
                Get
                    ' AfficherLogo, the receipts' PrintLogo and ProductRecord.ImprimirLogo all
                    ' give ShowLogo, so one switch hides the logo on quotations and receipts
                    ' alike.
                    Return Product.ShowLogo
                End Get
            End Property

            Public ReadOnly Property AfficherTampon As Boolean
                Get
                    ' AfficherTampon and the receipts' ShowStamp both give ShowStamp.
                    Return Product.ShowStamp
                End Get
            End Property

            Public ReadOnly Property AfficherDate As Boolean
                Get
                    ' AfficherDate and the receipts' ShowDate both read ShowDate. ShowPrintDate is
                    ' a separate field.
                    Return Product.ShowDate
                End Get
            End Property
        End Structure
    End Module
End Namespace
