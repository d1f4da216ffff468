' Builds the packed-items table for the bill whose number is held in txtBillNumber2.Tag, and
' handles cancelling the packing. BuildCashTable composes its query in the shared
' DatabaseModule.SqlText, keeps only rows for KeyFields.PackKey in Save or BillPack status, and
' stores the result in _cashTable as well as returning it. Cancel first resets rows still marked
' Pack, then rebuilds the table, then closes the form.
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.Paint
Imports DevExpress.XtraEditors.Drawing
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports DevExpress.XtraEditors
Imports System.Management
Imports DevExpress.XtraSplashScreen
Imports System.Data.OleDb
Imports Support
Partial Public Class frmCashMain
    Inherits Form
    ''' <summary>
    ''' F = 0 yields one row per item and particular, with product ID and name; any other value
    ''' yields one row per particular only, each summing PackedQuantity.
    ''' </summary>
    Private Function BuildCashTable(Optional F As Byte = 0) As DataTable
        DatabaseModule.ItemIDs = ""
        If F = 0 Then
            DatabaseModule.SqlText = "SELECT DISTINCT tblSales.ItemID AS 'Product ID', ItemNameTamil AS 'Product Name', tblSales.Particulars AS 'Particular', SUM(tblSales.PackedQuantity) AS 'Packed Quantity' "
        Else
            DatabaseModule.SqlText = "SELECT tblSales.Particulars AS 'Particular', SUM(tblSales.PackedQuantity) AS 'Packed Quantity' "
        End If
        DatabaseModule.SqlText += " FROM tblSales,tblItemMaster WHERE tblSales.ItemID=tblItemMaster.ItemID AND tblSales.Pack=" & KeyFields.PackKey & " AND (tblSales.Status='Save' OR tblSales.Status='BillPack')"
        ' CLng needs Tag to hold a value convertible to a whole number, or building the query
        ' throws.
        DatabaseModule.SqlText += " AND tblSales.BillNumberFull=" & CReplaceText(CLng(txtBillNumber2.Tag))
        If F = 0 Then
            DatabaseModule.SqlText += " GROUP BY tblSales.ItemID,ItemNameTamil,tblSales.Particulars "
        Else
            DatabaseModule.SqlText += " GROUP BY tblSales.Particulars "
        End If
        DatabaseModule.SqlText += If(F = 0, " ORDER BY tblSales.ItemID ", " ORDER BY tblSales.Particulars ")
        _cashTable = ExecSQLReturnDT(DatabaseModule.SqlText)
        Return _cashTable
    End Function
    Private Sub OnCancelClick(sender As Object, e As EventArgs) Handles btnCancel.Click
        Dim iResult = MessageBox.Show("Are you sure to Exit?", "Exit", _
                            MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' In preview mode the answer is ignored and nothing is reset or closed.
        If KeyFields.Preview Then Exit Sub
        If iResult = DialogResult.No Then
            Exit Sub
        Else
            ' Only rows still in Pack status go back to Save with zero quantity; BillPack rows
            ' keep their packed quantities.
            ExecSQLText("UPDATE tblSales SET Status='Save',PackedQuantity=0 WHERE Pack=" & KeyFields.PackKey & " AND Status='Pack' AND BillNumberFull=" & CReplaceText(CLng(txtBillNumber2.Tag)))
            ' Refreshes _cashTable after the reset; the returned table is not used here. The
            ' argument picks this piece's packed-items list, not the dated cash list of the same name.
            BuildCashTable(0)
            Me.Close()
        End If
    End Sub
End Class
