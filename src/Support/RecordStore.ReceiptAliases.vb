Namespace Global.Support
    Partial Module RecordStore
        Partial Public Structure DefaultsRecord
            ' The company's details and print switches under the names that the A4 receipts read them by
            ' in Defaults: each returns the field that holds it in Product, the company record.
            Public ReadOnly Property AlternateNotes As String
                Get
                    ' Like the quotation names, these getters hold no value of their own and read
                    ' the module's Product each time. Any DefaultsRecord instance therefore gives
                    ' the same result.
                    Return Product.AlternateNotes
                End Get
            End Property

            Public ReadOnly Property CompanyLegalForm As String
                Get
                    ' The legal form comes from Product.LegalForm, which is apart from the company
                    ' name.
                    Return Product.LegalForm
                End Get
            End Property

            Public ReadOnly Property DefaultFooterText As String
                Get
                    ' DefaultFooterText and Footer read two different fields, DefaultFooterText
                    ' and FooterText, so setting one does not fill the other.
                    Return Product.DefaultFooterText
                End Get
            End Property

            Public ReadOnly Property Footer As String
                Get
                    Return Product.FooterText
                End Get
            End Property

            Public ReadOnly Property FooterLine1 As String
                Get
                    ' FooterLine1 and FooterLine2 are separate fields from FooterText and
                    ' FooterNote2.
                    Return Product.FooterLine1
                End Get
            End Property

            Public ReadOnly Property FooterLine2 As String
                Get
                    Return Product.FooterLine2
                End Get
            End Property

            Public ReadOnly Property FooterNote2 As String
                Get
                    Return Product.FooterNote2
                End Get
            End Property

            Public ReadOnly Property GstNo As String
                Get
                    ' GstNo is the same tax number that TaxRegistrationNo gives.
                    Return Product.TaxNumber
                End Get
            End Property

            Public ReadOnly Property Header1 As String
                Get
                    ' Header1 and HeaderLine1 both give Product.HeaderLine1. These lines are not
                    ' HeaderText1, which the quotations read.
                    Return Product.HeaderLine1
                End Get
            End Property

            Public ReadOnly Property Header2 As String
                Get
                    ' Header2 and HeaderLine2 both give Product.HeaderLine2.
                    Return Product.HeaderLine2
                End Get
            End Property

            Public ReadOnly Property HeaderLine1 As String
                Get
                    Return Product.HeaderLine1
                End Get
            End Property

            Public ReadOnly Property HeaderLine2 As String
                Get
                    Return Product.HeaderLine2
                End Get
            End Property

            Public ReadOnly Property IsArabic As Boolean
                Get
                    ' IsArabic is the UseLocalLabels switch. It is the same value that
                    ' UseLocalLabels, ArabicLayout, SingleLineAddress and UseLocalLanguage give.
                    Return Product.UseLocalLabels
                End Get
            End Property

            Public ReadOnly Property Notes As String
                Get
                    ' Notes and NotesText both give Product.Notes. ReceiptRemarks reads a
                    ' different field, ReceiptNotes.
                    Return Product.Notes
                End Get
            End Property

            Public ReadOnly Property NotesText As String
                Get
                    Return Product.Notes
                End Get
            End Property

            Public ReadOnly Property PrintFooterNote As Boolean
                Get
                    ' PrintFooterNote and PrintHeaderNote read their own switches, ShowFooterNote
                    ' and ShowHeaderNote.
                    Return Product.ShowFooterNote
                End Get
            End Property

            Public ReadOnly Property PrintHeaderNote As Boolean
                Get
                    Return Product.ShowHeaderNote
                End Get
            End Property

            Public ReadOnly Property PrintLogo As Boolean
                Get
                    Return Product.ShowLogo
                End Get
            End Property

            Public ReadOnly Property ReceiptNote As String
                Get
                    ' ReceiptNote and ReceiptNoteAlt are two separate fields, so a receipt can
                    ' hold a second wording beside the first.
                    Return Product.ReceiptNote
                End Get
            End Property

            Public ReadOnly Property ReceiptNoteAlt As String
                Get
                    Return Product.ReceiptNoteAlt
                End Get
            End Property

            Public ReadOnly Property ReceiptRemarks As String
                Get
                    ' ReceiptRemarks reads ReceiptNotes, not Notes.
                    Return Product.ReceiptNotes
                End Get
            End Property

            Public ReadOnly Property ReceivedFrom As String
                Get
                    ' ReceivedFrom is taken from the company record, the same for every receipt,
                    ' and not from the receipt itself.
                    Return Product.ReceivedFrom
                End Get
            End Property

            Public ReadOnly Property RegNo As String
                Get
                    ' RegNo is Product.RegistrationNo, which is a separate field from the tax
                    ' number.
                    Return Product.RegistrationNo
                End Get
            End Property

            Public ReadOnly Property SecondLogoFile As String
                Get
                    ' SecondLogoFile pairs with ShowSecondLogo; the first logo's file and switch
                    ' are LogoFile and ShowLogo.
                    Return Product.SecondLogoFile
                End Get
            End Property

            Public ReadOnly Property ShowBalance As Boolean
                Get
                    ' ShowBalance passes Product.ShowBalance through unchanged.
                    Return Product.ShowBalance
                End Get
            End Property

            Public ReadOnly Property ShowDate As Boolean
                Get
                    Return Product.ShowDate
                End Get
            End Property

            Public ReadOnly Property ShowGstNo As Boolean
                Get
                    ' ShowGstNo and ShowVatLine both give ShowTaxId, so one switch governs the tax
                    ' number line under either name.
                    Return Product.ShowTaxId
                End Get
            End Property

            Public ReadOnly Property ShowHeader1 As Boolean
                Get
                    ' ShowHeader1 and ShowHeaderLine1 both read ShowHeader1.
                    Return Product.ShowHeader1
                End Get
            End Property

            Public ReadOnly Property ShowHeader2 As Boolean
                Get
                    ' ShowHeader2 and ShowHeaderLine2 both read ShowHeader2.
                    Return Product.ShowHeader2
                End Get
            End Property

            Public ReadOnly Property ShowHeaderLine1 As Boolean
                Get
                    Return Product.ShowHeader1
                End Get
            End Property

            Public ReadOnly Property ShowHeaderLine2 As Boolean
                Get
                    Return Product.ShowHeader2
                End Get
            End Property

            Public ReadOnly Property ShowPrintDate As Boolean
                Get
                    ' ShowPrintDate reads its own field, so it can differ from ShowDate.
                    Return Product.ShowPrintDate
                End Get
            End Property

            Public ReadOnly Property ShowRegNo As Boolean
                Get
                    ' ShowRegNo is the switch for the RegNo line.
                    Return Product.ShowRegNo
                End Get
            End Property

            Public ReadOnly Property ShowSecondLogo As Boolean
                Get
                    Return Product.ShowSecondLogo
                End Get
            End Property

            Public ReadOnly Property ShowStamp As Boolean
                Get
                    ' ShowStamp here and AfficherTampon give the same switch. The stamp's image is
                    ' StampFile and its text is StampText.
                    Return Product.ShowStamp
                End Get
            End Property

            Public ReadOnly Property ShowVatLine As Boolean
                Get
                    Return Product.ShowTaxId
                End Get
            End Property

            Public ReadOnly Property StampFile As String
                Get
                    ' StampFile and StampPath both give Product.StampFile.
                    Return Product.StampFile
                End Get
            End Property

            Public ReadOnly Property StampPath As String
                Get
                    Return Product.StampFile
                End Get
            End Property

            Public ReadOnly Property ZipCode As String
                Get
                    ' ZipCode and the list's PostalCode both give Product.PostalCode.
                    Return Product.PostalCode
                End Get
            End Property
        End Structure

        Partial Public Structure ProductRecord
            ' The receipt settings under the other names that the receipts read them by: the item lines
            ' a receipt page holds, the paper size, the copies of a tax receipt and the printer bin.
            Public ReadOnly Property RowsPerPage As Integer
                Get
                    ' Unlike the DefaultsRecord names, these read this record's own fields, so a
                    ' copy of the record answers with the copy's values. RowsPerPage and every
                    ' row-limit name below, rsDetailLines and gnRound included, return
                    ' ReceiptRowsPerPage. For example, with 20 set, MaxRows, LineLimit and gnRound
                    ' each give 20.
                    Return ReceiptRowsPerPage
                End Get
            End Property

            Public ReadOnly Property MaxRows As Integer
                Get
                    Return ReceiptRowsPerPage
                End Get
            End Property

            Public ReadOnly Property DetailsMaxRow As Integer
                Get
                    Return ReceiptRowsPerPage
                End Get
            End Property

            Public ReadOnly Property LineLimit As Integer
                Get
                    Return ReceiptRowsPerPage
                End Get
            End Property

            Public ReadOnly Property LinesPerPage As Integer
                Get
                    Return ReceiptRowsPerPage
                End Get
            End Property

            Public ReadOnly Property MaxLine As Integer
                Get
                    Return ReceiptRowsPerPage
                End Get
            End Property

            Public ReadOnly Property PageCount As Integer
                Get
                    ' PageCount gives the row limit, not a number of pages: with 20 rows per page
                    ' it returns 20.
                    Return ReceiptRowsPerPage
                End Get
            End Property

            Public ReadOnly Property Value As Integer
                Get
                    ' Value is the row limit too, not a total or an amount.
                    Return ReceiptRowsPerPage
                End Get
            End Property

            Public ReadOnly Property RecordLimit As Integer
                Get
                    Return ReceiptRowsPerPage
                End Get
            End Property

            Public ReadOnly Property intReceiptCounter As Integer
                Get
                    ' intReceiptCounter is the fixed row limit, not a running count; it does not
                    ' change as receipts print.
                    Return ReceiptRowsPerPage
                End Get
            End Property

            Public ReadOnly Property NoOfLinesGrid As Integer
                Get
                    Return ReceiptRowsPerPage
                End Get
            End Property

            Public ReadOnly Property PaperType As Integer
                Get
                    ' PaperType, rsTypePaper, ReportPrintSize, ReceiptPageSize, PaperSize, Paper,
                    ' PaperKind and ShowValue all give the one PrintSize number, so changing
                    ' PrintSize changes every one of them.
                    Return PrintSize
                End Get
            End Property

            Public ReadOnly Property rsTypePaper As Integer
                Get
                    Return PrintSize
                End Get
            End Property

            Public ReadOnly Property ReportPrintSize As Integer
                Get
                    Return PrintSize
                End Get
            End Property

            Public ReadOnly Property ReceiptPageSize As Integer
                Get
                    Return PrintSize
                End Get
            End Property

            Public ReadOnly Property PaperSize As Integer
                Get
                    Return PrintSize
                End Get
            End Property

            Public ReadOnly Property Paper As Integer
                Get
                    Return PrintSize
                End Get
            End Property

            Public ReadOnly Property ReceiptTax As Short
                Get
                    ' ReceiptTax, ReceiptTaxCopies and NumberOfCopy all give ReceiptCopies as a
                    ' Short.
                    Return ReceiptCopies
                End Get
            End Property

            Public ReadOnly Property ReceiptTaxCopies As Short
                Get
                    Return ReceiptCopies
                End Get
            End Property

            Public ReadOnly Property Bin As Integer
                Get
                    ' Bin and PrinterBin both give ReceiptBin.
                    Return ReceiptBin
                End Get
            End Property

            Public ReadOnly Property PrinterBin As Integer
                Get
                    Return ReceiptBin
                End Get
            End Property

            Public ReadOnly Property PaperKind As Integer
                Get
                    Return PrintSize
                End Get
            End Property

            ''' <summary>
            ''' ShowValue is the Integer paper size, not an on/off switch.
            ''' </summary>
            Public ReadOnly Property ShowValue As Integer
                Get
                    Return PrintSize
                End Get
            End Property

            Public ReadOnly Property NumberOfCopy As Short
                Get
                    Return ReceiptCopies
                End Get
            End Property

            ' The normal-2 receipt's item lines, and the A403 receipt's (gnRound), which bounds the
            ' records the receipt fetches as the other receipts' row limits do.
            Public ReadOnly Property rsDetailLines As Integer
                Get
                    Return ReceiptRowsPerPage
                End Get
            End Property

            Public ReadOnly Property gnRound As Integer
                Get
                    ' gnRound bounds how many records the A403 receipt fetches, using the same
                    ' ReceiptRowsPerPage value that the other receipts use as their row limit.
                    Return ReceiptRowsPerPage
                End Get
            End Property

            ' The receipt's title under the names the normal, A402, A407 and A410 receipts print it by
            ' (the A402 and A410 ones where the A407 one prints ReceiptCaption).
            Public ReadOnly Property HeaderTitle As String
                Get
                    ' HeaderTitle, rsHeaderInvoice, ReceiptCaption, ValueText and DisplayValue all
                    ' give ReceiptTitle, so one title serves every receipt layout.
                    Return ReceiptTitle
                End Get
            End Property

            Public ReadOnly Property rsHeaderInvoice As String
                Get
                    Return ReceiptTitle
                End Get
            End Property

            Public ReadOnly Property ReceiptCaption As String
                Get
                    Return ReceiptTitle
                End Get
            End Property

            Public ReadOnly Property ValueText As String
                Get
                    Return ReceiptTitle
                End Get
            End Property

            Public ReadOnly Property DisplayValue As String
                Get
                    Return ReceiptTitle
                End Get
            End Property

            ' The settings record under the names of the parts the A401 and A403 receipts read it
            ' through: the report template row and the invoice settings are this record.
            Public ReadOnly Property rowReportTemplate As ProductRecord
                Get
                    ' Returning Me from a structure hands back a copy of this record. Anything
                    ' later done to the returned value does not reach the record it came from.
                    Return Me
                End Get
            End Property

            Public ReadOnly Property SettingInvoice As ProductRecord
                Get
                    ' SettingInvoice is another copy of this record, equal to rowReportTemplate at
                    ' the moment it is read.
                    Return Me
                End Get
            End Property

            ' The company's details under the other names that the A4 receipts read them by.
            Public ReadOnly Property ADRESS As String
                Get
                    ' ADRESS, AddressLine and DireccionMatriz all give this record's Address.
                    ' Street, building and number stay separate fields.
                    Return Address
                End Get
            End Property

            Public ReadOnly Property AddressLine As String
                Get
                    Return Address
                End Get
            End Property

            Public ReadOnly Property ArabicLayout As Boolean
                Get
                    ' ArabicLayout, SingleLineAddress and UseLocalLanguage are the same
                    ' UseLocalLabels switch, so a layout cannot be set one way for the language
                    ' and another for the address.
                    Return UseLocalLabels
                End Get
            End Property

            Public ReadOnly Property ArchivoLogo As String
                Get
                    ' ArchivoLogo gives LogoFile, the same file that FichierLogo reads in
                    ' Defaults.
                    Return LogoFile
                End Get
            End Property

            Public ReadOnly Property CompanyBranch As String
                Get
                    ' CompanyBranch gives Branch.
                    Return Branch
                End Get
            End Property

            Public ReadOnly Property DireccionMatriz As String
                Get
                    Return Address
                End Get
            End Property

            Public ReadOnly Property ImprimirLogo As Boolean
                Get
                    ' ImprimirLogo is ShowLogo.
                    Return ShowLogo
                End Get
            End Property

            Public ReadOnly Property IsAlternateLayout As Boolean
                Get
                    ' IsAlternateLayout and UseAlternateFormat both give FormatoAlternativo.
                    Return FormatoAlternativo
                End Get
            End Property

            Public ReadOnly Property Leyenda As String
                Get
                    ' Leyenda and MostrarLeyenda pair a text, LegendText, with its switch,
                    ' ShowLegend.
                    Return LegendText
                End Get
            End Property

            Public ReadOnly Property MostrarLeyenda As Boolean
                Get
                    Return ShowLegend
                End Get
            End Property

            Public ReadOnly Property NombreEmpresa As String
                Get
                    ' NombreEmpresa gives CompanyName.
                    Return CompanyName
                End Get
            End Property

            Public ReadOnly Property ShowHeaderText As Boolean
                Get
                    ' This ShowHeaderText reads the same PrintHeaderText field as the one in
                    ' DefaultsRecord.
                    Return PrintHeaderText
                End Get
            End Property

            Public ReadOnly Property SingleLineAddress As Boolean
                Get
                    Return UseLocalLabels
                End Get
            End Property

            Public ReadOnly Property SubHeaderText As String
                Get
                    ' SubHeaderText is HeaderText2, the companion of the HeaderText1 that the
                    ' quotations print.
                    Return HeaderText2
                End Get
            End Property

            Public ReadOnly Property TaxCode As String
                Get
                    ' TaxCode is TaxNumber, the same value GstNo gives.
                    Return TaxNumber
                End Get
            End Property

            Public ReadOnly Property Telephone As String
                Get
                    ' Telephone gives Phone.
                    Return Phone
                End Get
            End Property

            Public ReadOnly Property UseAlternateFormat As Boolean
                Get
                    Return FormatoAlternativo
                End Get
            End Property

            Public ReadOnly Property UseLocalLanguage As Boolean
                Get
                    Return UseLocalLabels
                End Get
            End Property
        End Structure
    End Module
End Namespace
