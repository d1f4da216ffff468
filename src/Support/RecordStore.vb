Option Strict Off
Option Explicit On

Imports BelriRia
Imports DevComponents.DotNetBar
Imports BelriRia.cSendKey
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports JRO
Imports System.Security.Permissions
Imports System.Reflection
Namespace Global.Support
    Module RecordStore
        ''' <summary>
        ''' Module fields are shared program-wide. As a Structure, Product is copied on assignment,
        ''' so edits to a local copy must be assigned back to RecordStore.Product to be seen
        ''' elsewhere.
        ''' </summary>
        Public Product As RecordStore.ProductRecord
        ''' <summary>
        ''' Receipt has the same copy-on-assignment rule. Its String fields start as Nothing, not an
        ''' empty string.
        ''' </summary>
        Public Receipt As RecordStore.ReceiptRecord
        ''' <summary>
        ''' The session's user: Active is the id written into the records that the user creates or
        ''' changes.
        ''' </summary>
        Public Flags As RecordStore.SessionFlags

        Public Structure SessionFlags
            Public Active As Integer
            ''' <summary>The signed-in user's id, written into the cash records the user saves.</summary>
            Public UserId As Integer
        End Structure

        ''' <summary>
        ''' The program's default settings, copied on assignment like Product.
        ''' </summary>
        Public Defaults As RecordStore.DefaultsRecord

        Public Structure DefaultsRecord
            ''' <summary>
            ''' The company whose records the windows list.
            ''' </summary>
            Public MasterCompanyId As Integer
            ''' <summary>The company whose cash records the cash window numbers and saves.</summary>
            Public CompanyId As Integer
            ''' <summary>Above 0, a line added in the cash window goes to the slip totals at once.</summary>
            Public PrintLevel As Integer
            ''' <summary>The till shift and the store whose cash sales the cash list shows.</summary>
            Public CurrentShift As Integer
            Public StoreID As Integer
            ''' <summary>The table whose invoice bills the bill list reads by date.</summary>
            Public InvoiceTable As String
            ''' <summary>The barcode label settings read from the database before labels print.</summary>
            Public BarcodeSettings As String
            ''' <summary>The logo's file name, under the program's data folder.</summary>
            Public LogoFile As String
            ''' <summary>Company address and phone on the invoice cover page in the English layout.</summary>
            Public UseEnglish As Boolean
            ''' <summary>The batch type whose invoices the invoice list shows.</summary>
            Public BatchType As Integer
            ''' <summary>The quotation window's defaults: report layout, next number, payment term,
            ''' remarks, days of validity and status of a new quotation.</summary>
            Public DocumentTypeIndex As Integer
            Public QuotationNo As Long
            Public PaymentTermIndex As Integer
            Public Remarks As String
            Public ValidityDays As Integer
            Public StatusId As Integer
            ''' <summary>The quotation whose header the quotation window reads.</summary>
            Public Value As Integer
            ''' <summary>The branch whose quotations the quotation list shows, and the query that
            ''' lists them by date.</summary>
            Public BranchID As Long
            Public Setting As String
            ''' <summary>Whether the receipts print the customer's previous balance.</summary>
            Public ShowPreviousDue As Boolean
            ''' <summary>The back colour of a box that the invoice window locks, and the customer
            ''' type whose prices the invoice window reads.</summary>
            Public DisabledBackColor As Color
            Public CWholeSale As Integer
            ''' <summary>Whether the quotations print the company's notes, its notification lines and the
            ''' estimate note, and whether they print NotePrintDefault in place of the quotation's note.</summary>
            Public PrintNotification, PrintAdditionalNotification, PrintEstimationNote, PrintNoteAuto As Boolean
            Public NotePrintDefault As String
        End Structure

        Public Structure ReceiptRecord
            Public Id As Integer
            Public Name As String
            Public Code As String
            Public IsActive As Boolean
            Public Description As String
            ''' <summary>
            ''' Until set, CreatedDate holds Date.MinValue, and comparing it to Nothing in Visual
            ''' Basic also tests for that value.
            ''' </summary>
            Public CreatedDate As Date
        End Structure

        Public Structure ProductRecord
            Public Id As Integer
            Public Code As String
            Public Name As String
            Public Address As String
            Public Phone As String
            Public Fax As String
            Public Email As String
            Public TaxNumber As String
            Public City As String
            Public PostalCode As String
            ''' <summary>
            ''' Byte fields hold only 0 to 255. Under Option Strict Off, assigning a negative or
            ''' larger value converts implicitly and throws OverflowException at run time.
            ''' </summary>
            Public Status As Byte
            Public Remarks As String
            Public IsActive As Boolean
            Public Memo As String
            Public Notes As String
            Public Reference As String
            Public Category As String
            Public IsTaxable As Boolean
            Public Quantity As Integer
            Public [Type] As Byte
            Public Level As Byte
            Public Rank As Byte
            Public Label As String
            Public Caption As String
            Public IsVisible As Boolean
            Public IsLocked As Boolean
            Public IsPrinted As Boolean
            Public IsPosted As Boolean
            Public IsApproved As Boolean
            Public IsCancelled As Boolean
            Public Unit As String
            Public Currency As String
            Public Color As String
            Public Size As String
            Public IsDefault As Boolean
            Public IsEnabled As Boolean
            Public IsHidden As Boolean
            Public IsReadOnly As Boolean
            Public Owner As String
            Public Branch As String
            Public Department As String
            Public Region As String
            Public Country As String
            Public Comment As String
            Public Tag As String
            Public Url As String
            Public Path As String
            Public Extra As String
            Public Description As String
            Public Flags As Byte
            Public Barcode As String
            Public Sku As String
            Public Model As String
            Public Priority As Byte
            Public Version As Byte
            Public Grade As Byte
            Public Score As Byte
            Public Sequence As Byte
            Public Count As Integer
            Public IsDeleted As Boolean
            ''' <summary>
            ''' The company's bank, branch address, header, footer and note texts and order details that the
            ''' A4 receipts print, with the switches that show each.
            ''' </summary>
            Public AddressLine2, AlternateAddress, Ward, DireccionSucursal, ShortName, BankName, JobNumber, PONumber, MiscComment, FinanceComment, CompanyNote, HeaderNote, TopNote, BottomNote, ReceiptTitle, ReceiptNoteAlt, AlternateNotes, ReceivedFrom, FooterNote2, FooterLine1, FooterLine2, DefaultFooterText, LegalNotice, SerialReference, ServiceCode, ModeTerms, FreightTerms, NumberOfDecimals As String
            Public ShowTopNote, ShowBottomNote, ShowSubHeader, ShowRegNo, ShowBalance, ShowLabels, ShowServiceCode, UseSerialReference, IsBilingual As Boolean
            ''' <summary>The cash window's last position flags and its total calculation mode (0 to 3).</summary>
            Public LastPosition As Byte
            Public CalculationMode As Integer
            ''' <summary>Which bills the cash list's bill search shows.</summary>
            Public PBrowseFlag As Byte
            ''' <summary>
            ''' The company's address parts, second phone and fax, bank account and the header, footer and
            ''' note texts that the tax receipts print, with the switches that show each.
            ''' </summary>
            Public Phone2, Fax2, Number, HouseNo, Building, Apartment, Sector, Municipality, Activity, CustomerName, BankAccount, TaxDetails, CaptionText, Extra1Text, Extra2Text, Note1Key, Note2Key, LegendText, AlternateContactLine, SecondLogoFile, RegistrationText As String
            Public ShowPhones, ShowPhoneLabels, UseTradeName, AltAddressFormat, IsForeign, IsHeadOffice, ShowAddress, ShowHeader1, ShowHeader2, ShowHeaderNote, ShowFooterNote, ShowCompanyName, ShowCashier, ShowPaid, ShowSecondLogo, PrintHeaderText, PrintFooterText, ShowExtra1, ShowExtra2, ShowNote1, ShowNote2, ShowLegend, ShowBankAccount As Boolean
            ''' A new bill's days until due and its account, and the company's further address lines,
            ''' second name and address layout that the printed bills show.
            ''' </summary>
            Public DefaultDueDays, DefaultAccountId As Integer
            Public Address2, Address3, Address4, CompanyNameAlt As String
            Public AltLayout As Boolean
            ''' <summary>
            ''' The settings row as DatabaseModule.LoadSettings reads it, one field per column in its order.
            ''' </summary>
            Public Setting01, Setting02, Setting03, Setting04, Setting05, Setting06, Setting07, Setting08, Setting10, Setting11, Setting16, Setting17, Setting24, Setting25, Setting26, Setting27, Setting32, Setting33, Setting34, Setting35 As String
            Public Setting09, Setting52 As Integer
            Public Setting12, Setting18, Setting19, Setting20, Setting21, Setting22, Setting23, Setting28, Setting29, Setting30, Setting31, Setting53 As Double
            Public Setting13, Setting14, Setting15, Setting43, Setting47, Setting48, Setting49, Setting50, Setting51 As Byte
            Public Setting36, Setting37, Setting38, Setting39, Setting40, Setting41, Setting42, Setting44, Setting45, Setting46 As Boolean
            ''' <summary>
            ''' The slip print settings as frmPrintSlip reads them, typed from what each slot is read through.
            ''' </summary>
            Public SlipSetting01, SlipSetting02, SlipSetting03, SlipSetting04, SlipSetting05, SlipSetting06, SlipSetting07, SlipSetting08, SlipSetting09, SlipSetting10, SlipSetting11, SlipSetting12, SlipSetting14, SlipSetting15, SlipSetting19, SlipSetting20, SlipSetting27, SlipSetting28, SlipSetting29, SlipSetting30, SlipSetting35, SlipSetting36, SlipSetting37, SlipSetting38, SlipSetting39, SlipSetting40, SlipSetting41, SlipSetting42, SlipSetting43, SlipSetting44, SlipSetting45, SlipSetting47, SlipSetting48, SlipSetting49 As String
            Public SlipSetting13, SlipSetting16, SlipSetting17, SlipSetting18, SlipSetting46 As Byte
            Public SlipSetting21, SlipSetting22, SlipSetting23, SlipSetting24, SlipSetting25, SlipSetting26, SlipSetting31, SlipSetting32, SlipSetting33, SlipSetting34, SlipSetting50 As Boolean
            Public SlipSetting51 As Integer
            ''' <summary>
            ''' What the slip and cash receipt reports read.
            ''' </summary>
            Public CompanyName, Website, Street, Area, Provincia, LogoFile, StampFile, SealFile, BookPageTag, Mode, HeaderLine1, HeaderLine2, HeaderText1, HeaderText2, BillHeader1, BillHeader2, BillFooter1, FooterText, FooterMessage, BelriRiaware, Pie, ReceiptNote, ReceiptNotes, RegistryNote As String
            Public SlipFormat, PaperSizeOption, DiscountMode, ReceiptMode, RetentionMode As Integer
            ''' <summary>Whether the receipts print the header and the footer text.</summary>
            Public ShowHeader, ShowFooter As Boolean
            ''' <summary>
            ''' The company's further details that the receipts print. UseLocalLabels picks the local
            ''' caption set for the phone numbers and the address layout.
            ''' </summary>
            Public Mobile, CompanyNameEnglish, TradeName, Tagline, SignatureFile, LegalForm, LicenseNo, RegistrationNo, ContactLine As String
            Public UseLocalLabels, ShowSignature, ShowCaption, ShowPaymentDate, IsInternational As Boolean
            Public DirectPrint, FormatoAlternativo, ShowLogo, ShowDate, ShowStamp, ShowSeal, ShowPhone, ShowPrintDate, ShowTaxId, ShowBookPage, ShowDetails, ShowFullAddress, ShowTransNumber As Boolean
            ''' <summary>The footer note, slogan, stamp text and validity date that the printed quotations show.</summary>
            Public FooterNote As String
            Public Slogan As String
            Public StampText As String
            Public ShowSlogan As Boolean
            Public ShowValidityDate As Boolean
            ''' <summary>
            ''' The invoice window's defaults for a new invoice: its number, customer, payment term,
            ''' currency, place of supply, transport, delivery terms, notes, declaration, terms, credit
            ''' days, bank and reverse charge.
            ''' </summary>
            Public NextInvoiceNo As Long
            Public DefaultCustomerId, DefaultCreditDays, DefaultBankId As Integer
            Public DefaultPayTerm, DefaultCurrency, DefaultPlaceOfSupply, DefaultTransportMode, DefaultTermsOfDelivery, DefaultNotes, DefaultDeclaration, DefaultTerms As String
            Public DefaultReverseCharge As Boolean
            ''' The company's details that the A402 quotation prints besides those above: the dialling
            ''' prefix before its phone and fax, the preposition before the city, the English address,
            ''' phones and country, the certified e-mail, a second note and the two notification lines.
            ''' </summary>
            ''' <summary>
            ''' The receipt print settings that the invoice window's print reads: the paper size, the
            ''' copy layout when several copies print on one page (ReceiptMultiCopy Yes) and when not.
            ''' </summary>
            Public PrintSize, DefaultPrtCopies, DefaultRcPrtCopies As Integer
            Public ReceiptMultiCopy As Byte
            ''' <summary>
            ''' How many item lines a receipt page holds, the copies of a tax receipt and the printer
            ''' bin the receipts print from.
            ''' </summary>
            Public ReceiptRowsPerPage As Integer
            Public ReceiptCopies As Short
            ''' <summary>The A402 receipt's layout by name (A4, A5 or a quarter sheet).</summary>
            Public ReportTypeName As String
            Public ReceiptBin As Integer
            Public PhonePrefix, CityPreposition, PhoneEnglish, FaxEnglish, AddressEnglish, CityEnglish, CityPrepositionEnglish, CountryEnglish, CertifiedEmail, Notes2, NotificationLine1, NotificationLine2 As String
        End Structure
    End Module
End Namespace
