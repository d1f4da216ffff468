Imports BelriRia.modMain
Imports DevExpress.Data
Imports DevExpress.Utils
Imports Support

Partial Public Class frmProduct
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the grid's SQL in the shared DatabaseModule.SqlText, lets _database.FillGrid load it
    ''' into GridControl2, then captions and formats GridView2's columns by position. With
    ''' blnDesignerReq False the text is only closed, so neither the label text nor rowJournalId is
    ''' used.
    ''' </summary>
    Private Sub RefreshProductGrid(Optional ByVal blnDesignerReq As Boolean = False, Optional ByVal rowJournalId As Int64 = 0)
        DatabaseModule.SqlText = "Create table #Dummy(0"
        Dim columnIndex As Integer
        If blnDesignerReq Then
            If rowJournalId = enumTransactionForm.PurchaseOrder Then
                ' The trimmed label text, with single quotes doubled, is inserted four times, e.g.
                ' Joe's becomes Joe''s in each place.
                DatabaseModule.SqlText = DatabaseModule.SqlText & ", Product " & Trim(lblMessage.Text).Replace("'", "''") & " , Item_Type " & Trim(lblMessage.Text).Replace("'", "''") & " , User_Desc " & Trim(lblMessage.Text).Replace("'", "''") & " , Vendor_Name " & Trim(lblMessage.Text).Replace("'", "''") & ")"
            Else
                DatabaseModule.SqlText = DatabaseModule.SqlText & ", Product " & CStr(rowJournalId) & ")"
            End If
        Else
            DatabaseModule.SqlText = DatabaseModule.SqlText & ")"
        End If
        Try
            Dim recordCount As Long = _database.FillGrid(DatabaseModule.SqlText, "Product", GridControl2)
            Label161.Text = "Total : " & recordCount.ToString("0") & " Record(s)"
            ' Columns are addressed by index, so the query's column order decides which field gets
            ' each caption. The loop below reaches index 21, so a result with fewer than 22
            ' columns raises an error that the Catch reports, and the remaining settings are
            ' skipped.
            With GridView2
                .Columns(0).Caption = "ID"
                .Columns(0).Visible = False
                .Columns(1).Caption = "Product"
                .Columns(2).Caption = "Item Type"
                .Columns(3).Caption = "User Desc"
                .Columns(4).DisplayFormat.FormatType = FormatType.Numeric
                .Columns(4).DisplayFormat.FormatString = "0"
                With .Columns(5)
                    .Caption = "Open"
                    .UnboundType = UnboundColumnType.Decimal
                    .DisplayFormat.FormatType = FormatType.Numeric
                    .DisplayFormat.FormatString = "0.00"
                End With
                .Columns(6).Caption = "Purchase"
                .Columns(6).DisplayFormat.FormatString = "0"
                .Columns(7).Visible = False
                .Columns(8).Caption = "Sale"
                .Columns(9).Caption = "Balance"
                For columnIndex = 7 To 21
                    .Columns(columnIndex).AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
                    .Columns(columnIndex).AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far
                Next
            End With
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.DefaultButton1)
        End Try
        ' This runs after success or failure, so the label's text feeds only this one refresh.
        lblMessage.Text = ""
        lblMessage.Focus()
    End Sub
End Class
