Imports Support

Partial Public Class arQuotationA402
    ' The company record (cEnt), the program's separators and print parameters (cVar) and the text
    ' helpers (cUti) under the names that the header reads them by: each member returns the value
    ' that holds it (RecordStore.Product, RecordStore.Defaults, SharedHolder138).
    Private ReadOnly cEnt As New EnterpriseDetails()
    Private ReadOnly cVar As New ProgramVariables()
    Private ReadOnly cUti As New TextUtilities()

    ''' <summary>
    ''' Each property reads RecordStore.Product at the moment it is asked, with nothing cached, so
    ''' every read during one header format shows the record as it stands then; the names must keep
    ''' their spelling (sNotificationSecndLine, GetPhoneFaxNo) because the header refers to them
    ''' exactly as written.
    ''' </summary>
    Private NotInheritable Class EnterpriseDetails
        ''' <summary>
        ''' When True the header prints the tax number or RA with no caption; when False it puts the
        ''' Proposal_ENFISCID resource and a space before it.
        ''' </summary>
        Friend ReadOnly Property bShowVATNumber As Boolean
            Get
                Return RecordStore.Product.ShowTaxId
            End Get
        End Property

        Friend ReadOnly Property sVATNumber As String
            Get
                Return RecordStore.Product.TaxNumber
            End Get
        End Property

        Friend ReadOnly Property bShowRA As Boolean
            Get
                Return RecordStore.Product.ShowRegNo
            End Get
        End Property

        Friend ReadOnly Property sRA As String
            Get
                Return RecordStore.Product.RegistrationNo
            End Get
        End Property

        ''' <summary>
        ''' The header puts this prefix before both the phone and the fax number, in either
        ''' language, and again after the country at the end of the address.
        ''' </summary>
        Friend ReadOnly Property GetPhoneFaxNo As String
            Get
                Return RecordStore.Product.PhonePrefix
            End Get
        End Property

        Friend ReadOnly Property sPhone As String
            Get
                Return RecordStore.Product.Phone
            End Get
        End Property

        Friend ReadOnly Property sFax As String
            Get
                Return RecordStore.Product.Fax
            End Get
        End Property

        Friend ReadOnly Property sAddress As String
            Get
                Return RecordStore.Product.Address
            End Get
        End Property

        Friend ReadOnly Property sCity As String
            Get
                Return RecordStore.Product.City
            End Get
        End Property

        Friend ReadOnly Property sZip As String
            Get
                Return RecordStore.Product.PostalCode
            End Get
        End Property

        Friend ReadOnly Property sCityPreposition As String
            Get
                Return RecordStore.Product.CityPreposition
            End Get
        End Property

        Friend ReadOnly Property sPhoneEN As String
            Get
                Return RecordStore.Product.PhoneEnglish
            End Get
        End Property

        Friend ReadOnly Property sFaxEN As String
            Get
                Return RecordStore.Product.FaxEnglish
            End Get
        End Property

        Friend ReadOnly Property sAddressEN As String
            Get
                Return RecordStore.Product.AddressEnglish
            End Get
        End Property

        Friend ReadOnly Property sCityEN As String
            Get
                Return RecordStore.Product.CityEnglish
            End Get
        End Property

        Friend ReadOnly Property sCityPrepositionEN As String
            Get
                Return RecordStore.Product.CityPrepositionEnglish
            End Get
        End Property

        Friend ReadOnly Property sEMail As String
            Get
                Return RecordStore.Product.Email
            End Get
        End Property

        Friend ReadOnly Property sEmailPEC As String
            Get
                Return RecordStore.Product.CertifiedEmail
            End Get
        End Property

        Friend ReadOnly Property sWeb As String
            Get
                Return RecordStore.Product.Website
            End Get
        End Property

        Friend ReadOnly Property sNotes As String
            Get
                Return RecordStore.Product.Notes
            End Get
        End Property

        Friend ReadOnly Property sNotes2 As String
            Get
                Return RecordStore.Product.Notes2
            End Get
        End Property

        Friend ReadOnly Property sNotificationFirstLine As String
            Get
                Return RecordStore.Product.NotificationLine1
            End Get
        End Property

        Friend ReadOnly Property sNotificationSecndLine As String
            Get
                Return RecordStore.Product.NotificationLine2
            End Get
        End Property

        Friend ReadOnly Property sPathLogoReports As String
            Get
                Return RecordStore.Product.LogoFile
            End Get
        End Property

        ''' <summary>
        ''' A fresh CountryNames is built on every read; it keeps no fields, so each instance gives
        ''' the same answers and only the record decides the country text.
        ''' </summary>
        Friend ReadOnly Property GetCountry As CountryNames
            Get
                Return New CountryNames()
            End Get
        End Property

        ''' <summary>
        ''' Like GetCountry, a new holder on every read, with the tax details taken from the record
        ''' only when sVAT is read.
        ''' </summary>
        Friend ReadOnly Property bankInfo As BankDetails
            Get
                Return New BankDetails()
            End Get
        End Property

        ''' <summary>The company record itself (its bank details are read through it).</summary>
        Friend Function LoadEnterprise() As EnterpriseDetails
            ' Returning the same instance lets the header write cEnt.LoadEnterprise().bankInfo
            ' without a second record holder.
            Return Me
        End Function
    End Class

    Private NotInheritable Class CountryNames
        Friend ReadOnly Property sDescr As String
            Get
                Return RecordStore.Product.Country
            End Get
        End Property

        Friend ReadOnly Property sDescrEN As String
            Get
                Return RecordStore.Product.CountryEnglish
            End Get
        End Property
    End Class

    Private NotInheritable Class BankDetails
        Friend ReadOnly Property sVAT As String
            Get
                Return RecordStore.Product.TaxDetails
            End Get
        End Property
    End Class

    Private NotInheritable Class ProgramVariables
        ''' <summary>
        ''' The header joins captions to values, the two email addresses, and the customer address,
        ''' city and postal code with this single space.
        ''' </summary>
        Friend ReadOnly Property sSp As String
            Get
                Return " "
            End Get
        End Property

        ''' <summary>
        ''' Two of these in a row put a blank line between the company notes and the additional
        ''' notification, and between the proforma note and sNote1.
        ''' </summary>
        Friend ReadOnly Property sCRLF As String
            Get
                Return vbCrLf
            End Get
        End Property

        ''' <summary>
        ''' A new PrintParameters on each read; its flags come from RecordStore.Defaults when they
        ''' are read, so a changed default takes effect on the next header format.
        ''' </summary>
        Friend ReadOnly Property cParam As PrintParameters
            Get
                Return New PrintParameters()
            End Get
        End Property
    End Class

    Private NotInheritable Class PrintParameters
        ''' <summary>
        ''' When this is False the header leaves the combined company notes empty, whatever Notes
        ''' and Notes2 hold.
        ''' </summary>
        Friend ReadOnly Property bPrintNotification As Boolean
            Get
                Return RecordStore.Defaults.PrintNotification
            End Get
        End Property

        ''' <summary>
        ''' When this is False no additional notification is added, and the notes field shows only
        ''' the combined company notes.
        ''' </summary>
        Friend ReadOnly Property bPrintAdditionalNotification As Boolean
            Get
                Return RecordStore.Defaults.PrintAdditionalNotification
            End Get
        End Property

        ''' <summary>The print defaults of a form kind: the quotation print defaults, whatever the kind.</summary>
        Friend Function GetFormDocumentDetail(ByVal formDetailId As Integer) As FormDocumentDetail
            ' formDetailId is not read, so every form kind, including 0, gets the same
            ' estimate-note and default-note settings.
            Return New FormDocumentDetail()
        End Function
    End Class

    ''' <summary>
    ''' bPrintEstimationNote decides whether estimate forms show lblNoteTitle; the other two
    ''' together choose between the default note and the quotation's own note.
    ''' </summary>
    Private NotInheritable Class FormDocumentDetail
        Friend ReadOnly Property bPrintEstimationNote As Boolean
            Get
                Return RecordStore.Defaults.PrintEstimationNote
            End Get
        End Property

        ''' <summary>
        ''' The default note replaces the quotation's note only when this is True and
        ''' sNotePrintDefault is not gcsNULL; credit and debit note subjects skip that choice
        ''' entirely.
        ''' </summary>
        Friend ReadOnly Property bPrintNoteAuto As Boolean
            Get
                Return RecordStore.Defaults.PrintNoteAuto
            End Get
        End Property

        Friend ReadOnly Property sNotePrintDefault As String
            Get
                Return RecordStore.Defaults.NotePrintDefault
            End Get
        End Property
    End Class

    Private NotInheritable Class TextUtilities
        ''' <summary>SharedHolder138: the four texts joined.</summary>
        Friend Function sConcatWithDelimitierAndLimit(ByVal first As String, ByVal second As String, ByVal third As String, ByVal fourth As String) As String
            ' The header passes gcsSpace2 first and gcsDash third, with the two note texts second
            ' and fourth, so argument order matters for any new caller.
            Return SharedHolder138.Invoke(first, second, third, fourth)
        End Function
    End Class
End Class
