' Records a service for a newly created quotation serial. LoadQuotationDetail draws a fresh serial
' ID and reads the service name and required flag from that serial's optical group values. When a
' service is required, it builds a zero-padded service code ending in "/" and the ID. It then
' passes all values to the InsertServices procedure on _dataBase.
Imports BaseClass
Imports ActiveReports
Imports BillXPress.ModuleSerial
Imports BillXPress.ModuleColDetail
Imports BillXPress.ModulePatientDetail
Imports BillXPress.ModuleCaseDetail
Imports System.Data.SqlClient
Partial Public Class frmQuotationDetail
    Inherits System.Windows.Forms.Form

    Private Sub LoadQuotationDetail()
        ' The new serial ID keys the group-value lookup below and becomes the suffix of the
        ' service code.
        Dim strUnique As String = clsCommon.CreateIDs(EnumMaster.MasterIDs.SerialMasterId)
        Dim b As Byte
        Dim strServiceCode As String
        Dim strServiceName As String
        Dim blnServiceRequired As Boolean
        Dim dtServicesTable As DataTable = clsQuotationMaster.GetQuotationOpticalGroupValues(_dataBase, strUnique, clsQuotationMaster.EnumQuotationGroupValues.QuotationSerialID)
        strServiceName = clsQuotationMaster.GetQuotationOpticalGroupValues(dtServicesTable, clsQuotationMaster.EnumQuotationGroupValues.ServiceName)
        Dim strTempServiceCode As String = ""
        Dim intValue As Integer
        Dim strTempFull As String
        Dim intTemp As Integer
        Dim intStart As Integer
        Dim strAdd As String, strTempStart As String
        Dim arrParam() As String
        Dim blnIsServiceRequired As Boolean = clsCommon.ConvertToBooleanField(clsQuotationMaster.GetQuotationOpticalGroupValues(dtServicesTable, clsQuotationMaster.EnumQuotationGroupValues.IsServiceRequired))
        If blnIsServiceRequired Then
            strTempServiceCode = clsMasterSetting.getServiceTempPrefix
        End If
        strServiceCode = ""

        blnServiceRequired = clsCommon.ConvertToBooleanField(clsQuotationMaster.GetQuotationOpticalGroupValues(dtServicesTable, clsQuotationMaster.EnumQuotationGroupValues.IsServiceRequired))

        ' When no service is required, both codes stay empty strings and are still sent to the
        ' procedure.
        If blnServiceRequired Then
            ' The stored temp value is incremented, so the new code carries the number after it.
            intValue = clsCommon.ConvertToIntegerField(clsQuotationMaster.GetQuotationGroupValues(clsMasterSetting.getServiceTempValue, clsQuotationMaster.EnumQuotationGroupValues.TempValue))
            intValue = intValue + 1

            strTempFull = clsMasterSetting.getServiceEffectiveValue
            intTemp = strTempFull.Length
            ' intStart counts the positions left after the number's digits; a six-character
            ' effective value and intValue 42 give intStart 4 and strAdd "0000".
            intStart = intTemp - intValue.ToString.Length
            strAdd = ""
            For i As Integer = 0 To intStart - 1
                strAdd = strAdd & "0"
            Next
            ' This keeps the first intStart - 1 characters, so in the example three characters
            ' precede "0000", then "42/" and the ID. The effective value must be longer than the
            ' number's digits, or the substring length is negative and Substring throws.
            strTempStart = strTempFull.Substring(0, intStart - 1)
            strServiceCode = strTempStart & strAdd & intValue.ToString() & "/" & strUnique.Trim()
        End If
        ' The values go to the procedure as parameters, the two flags as 1 or 0.
        arrParam = {strServiceCode, strServiceName, strTempServiceCode, clsCommon.ConvertToCField(blnServiceRequired), clsCommon.ConvertToCField(b)}
        _dataBase.SetData("InsertServices", arrParam)
    End Sub
End Class
