' Builds the barcode printing data by choosing an online or offline base query by connection type,
' optionally limiting or extending it by an item ID bound, and returning the table from the
' reports data layer.
Imports BelriRia.clsReportsDBFunctions
Imports BelriRia.clsReportsTxnTypes
Imports BelriRia.clsReportsTxnTypes_Qty
Imports BelriRia.clsGeneralFunctions
Imports BelriRia.clsItemDBFunctions
Imports DevExpress.XtraEditors

Partial Public Class frmBarcodeMain
    Inherits XtraForm

#Region "Itemwise Printing Related Code - AE2"
    Private Function BuildBarcodeTable(Optional ByVal All As Boolean = False, Optional ByVal ItemID As Long = 0) As DataTable
        Dim strSQL As String
        If IsAggregatedDBConnection() Then
            strSQL = GetBarcodePrintData_Online
        Else
            strSQL = GetBarcodePrintData_Offline
        End If
        If All Then
            If ItemID = gclsItemDBFunctions.GetDefaultItem Then
                Dim strArr() As String
                ReDim strArr(5)
                ' Relies on the base query having six parts separated by UNION ALL, so each part
                ' can get its own item ID filter before rejoining.
                strArr = Split(strSQL, "UNION ALL")
                ' For ItemID 500 this appends " AND cmbItem.ItemID<500 "; the first part uses the
                ' cmbItem alias, the others tblItem.
                strArr(0) = strArr(0) & " AND cmbItem.ItemID<" & ItemID & "" & " "
                strArr(1) = strArr(1) & " AND tblItem.ItemID<" & ItemID & "" & " "
                strArr(2) = strArr(2) & " AND tblItem.ItemID<" & ItemID & "" & " "
                strArr(3) = strArr(3) & " AND tblItem.ItemID<" & ItemID & "" & " "
                strArr(4) = strArr(4) & " AND tblItem.ItemID<" & ItemID & "" & " "
                strArr(5) = strArr(5) & " AND tblItem.ItemID<" & ItemID & ""
                strSQL = strArr(0) & "UNION ALL" & strArr(1) & "UNION ALL" & strArr(2) & "UNION ALL" & strArr(3) & "UNION ALL" & strArr(4) & "UNION ALL" & strArr(5)
            Else
                ' Adds one row per visible item with a non-empty key below ItemID, with zero
                ' quantity and blank serial, then sorts everything.
                strSQL = strSQL & " UNION ALL SELECT cmbItem.ItemId, cmbItem.ItemKey, 0 as SerialNo, '' as SerialNumber, 0 as Qty, cmbItem.ItemName, '' as ModelNo, IsNull(cmbItem.MRP,0), Count(cmbItem.ItemID),1 FROM tblItem cmbItem WHERE cmbItem.Hidden = 'False' AND cmbItem.ItemID<" & ItemID & " AND Not cmbItem.ItemKey like '' AND Not cmbItem.ItemKey is null GROUP BY cmbItem.ItemID, cmbItem.ItemKey, cmbItem.ItemName, cmbItem.MODELNO, IsNull(cmbItem.MRP,0) ORDER BY cmbItem.ItemName Asc, SerialNo Asc"
            End If



        Else
            ' Without All, the base query is only sorted by item name, then serial number.
            strSQL = strSQL & " ORDER BY ItemName Asc, SerialNo Asc"
        End If
        Return gclsReportsDBFunctions.GetData(strSQL)
    End Function
#End Region

    End Class
