Imports Support

Partial Public Class arQuotationA402
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' The separators the header joins its texts with, and the empty value that stands for a note
    ''' or number the quotation lacks.
    ''' </summary>
    Private Const gcsNULL As String = ""
    Private Const gcsDash As String = "-"
    Private Const gcsSlash As String = "/"
    Private Const gcsSpace2 As String = "  "
    Private Const gcsCommaAndSpace As String = ", "

    ''' <summary>
    ''' The subjects of the withholding, credit and debit notes and the captions of the estimate note
    ''' and subject. Their texts are not part of this source, so each is empty.
    ''' </summary>
    Private Const gcsNOTARA As String = ""
    Private Const gcsNOTAACCR As String = ""
    Private Const gcsNOTADEBT As String = ""
    Private Const gcsPRN_ESTIMATE As String = ""
    Private Const gcsPRN_ESTIMATE_SUB As String = ""
    Private Const gcsPRN_NAME As String = ""
    Private Const gcsPRN_NAME_IDEN As String = ""
    Private Const gcsPRN_ESTIMATE_LAVORATIONE_OGGETTO As String = ""
    Private Const gcsPRN_ESTIMATE_PRESTAZIONE_OGGETTO As String = ""

    ''' <summary>
    ''' The kinds of form a quotation prints as (frmQuotationDetail.iIDFormDetl; 0 is none of them).
    ''' </summary>
    Private Enum myDocEnum
        cFormDetailPUSELLERPROFORMACLIENT = 1
        cFormDetailPUSELLERPROFORMAFAMILY
        cFormDetailSELLERESTIMATECLIENT
        cFormDetailSELLERESTIMATEFAMILY
        cFormDetailSELLERESTIMATECLIENTCOMMESSA
        cFormDetailSELLERESTIMATEFAMILYCOMMESSA
        cFormDetailSELLERCORRECTIVEINVOICECLIENT
        cFormDetailSELLERCORRECTIVEINVOICEFAMILY
    End Enum

    ''' <summary>
    ''' The document types that number their documents, and the title each type's numbers print
    ''' under.
    ''' </summary>
    Private Enum AutoIncType
        cESTIMATE
    End Enum

    Private Structure AutoIncParameters
        Public sTitle As String
    End Structure

    Private ReadOnly paramsAutoInc(AutoIncType.cESTIMATE) As AutoIncParameters

    ''' <summary>
    ''' Moves the quotation numbering on once for the printed quotation, so that the next new
    ''' quotation takes the following number; the page headers after the first leave it.
    ''' </summary>
    Private Sub incrementTypeTitleParameters()
        If _numberTaken Then Exit Sub
        _numberTaken = True
        RecordStore.Defaults.QuotationNo += 1
    End Sub

    Private _numberTaken As Boolean

End Class
