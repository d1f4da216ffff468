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
        ''' The program's default settings, copied on assignment like Product.
        ''' </summary>
        Public Defaults As RecordStore.DefaultsRecord

        Public Structure DefaultsRecord
            ''' <summary>
            ''' The company whose records the windows list.
            ''' </summary>
            Public MasterCompanyId As Integer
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
            ''' The settings row as DatabaseModule.LoadSettings reads it, one field per column in its order.
            ''' </summary>
            Public Setting01, Setting02, Setting03, Setting04, Setting05, Setting06, Setting07, Setting08, Setting10, Setting11, Setting16, Setting17, Setting24, Setting25, Setting26, Setting27, Setting32, Setting33, Setting34, Setting35 As String
            Public Setting09, Setting52 As Integer
            Public Setting12, Setting18, Setting19, Setting20, Setting21, Setting22, Setting23, Setting28, Setting29, Setting30, Setting31, Setting53 As Double
            Public Setting13, Setting14, Setting15, Setting43, Setting47, Setting48, Setting49, Setting50, Setting51 As Byte
            Public Setting36, Setting37, Setting38, Setting39, Setting40, Setting41, Setting42, Setting44, Setting45, Setting46 As Boolean
        End Structure
    End Module
End Namespace
