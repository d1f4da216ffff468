' Helper functions and event handlers for the quotation detail form. They join grid descriptions,
' build a code from a quotation query, turn checkboxes into byte flags and look up requisition
' IDs. The option and status handlers change grid column visibility or width and then call
' CalculateTotals, so totals follow the new layout. The employee button passes its result through
' the shared DatabaseModule.UserName and AppFlags.SelectMode. The key handlers catch Enter and
' send a keystroke with SendKeys instead.
Imports Support

Partial Public Class frmQuotationDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads column 1 of every row except the last grid row and joins the values. With RowCount 4,
    ''' rows 0 to 2 are read, and row 2 goes through the Else branch. With RowCount 1 the loop
    ''' bounds are 0 to -1, so it returns an empty string.
    ''' </summary>
    Function SaveDescription() As String
        Dim D As String = ""


        For i As Integer = 0 To grdBatch.RowCount - 2
            If (i = grdBatch.Rows.Count - 2) = False Then
                D = D & grdBatch.Rows(i).Cells(1).Value.ToString & ""
            Else
                D = D & grdBatch.Rows(i).Cells(1).Value.ToString
            End If
        Next


        Return D
    End Function
    ''' <summary>
    ''' Reads one quotation row by RecordStore.Product.ID. Column 2 decides whether a two-digit year
    ''' prefix is added, and column 3 gives how many right-hand characters of a scalar query result
    ''' to keep.
    ''' </summary>
    Private Function BuildQuotationSummary() As String
        DatabaseModule.SqlText = "select Q.ReqID,Q.ExpectedDeliveryDate ,CONVERT(nvarchar, getdate(), 113)M FROM  " & _
                                                    "[Quotation] Q WHERE Q.ID=" & CStr(RecordStore.Product.ID)
        Dim Length As Byte
        Dim B, C, D As String
        Dim DT2 As DataTable = General.FillDt(_dataBase, DatabaseModule.SqlText, "", "", "", "")
        C = DT2.Rows(0)(0).ToString
        B = ""
        Dim Year As Integer
        If Not IsDBNull(DT2.Rows(0)(1)) Then B = ""
        D = ""
        If CBool(DT2.Rows(0)(2)) Then
            Year = CInt(Microsoft.VisualBasic.Right(Format(Now, ""), 2))
            ' A two-digit year below 10 becomes 2000 plus that year, for example 7 becomes 2007.
            ' Right(…, 2) then gives "07", which keeps the leading zero.
            If Year < 10 Then Year = Year + 2000
            D = Microsoft.VisualBasic.Right(CStr(Year), 2)
        End If
        ' Length is a Byte, so a stored value above 255 overflows when it is assigned.
        Length = CInt(DT2.Rows(0)(3).ToString)
        DatabaseModule.SqlText = ""

        Return D & Microsoft.VisualBasic.Right("" & CStr(_dataBase.ExecuteScalarSQL(DatabaseModule.SqlText)), Length)
    End Function
    ''' <summary>
    ''' Returns 1 or 0 for CheckBox10, ready for numeric storage.
    ''' </summary>
    Private Function GetCheckedValue() As Byte
        If CheckBox10.Checked Then
            Return 1
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' A zero number returns 0 without a query. Any other number returns the matching Requisition
    ''' ID, converted with CInt.
    ''' </summary>
    Private Function GetNextSequence(ByVal pReqNo As Integer) As Integer
        If pReqNo = 0 Or IsNothing(pReqNo) Then
            Return 0
        Else
            Return CInt(_dataBase.ExecuteScalarSQL("SELECT ID FROM Requisition WHERE ReqNo=" & CStr(pReqNo)))
        End If
    End Function
    Private Function GetCheckBoxValue(ByRef Ischeck As CheckBox) As Byte
        ' A Boolean converted to Byte gives 255 for True and 0 for False, unlike the 1 and 0 from
        ' GetCheckedValue.
        If Ischeck.Checked Then Return True Else Return False
    End Function
    Private Sub OnCloseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    Private Sub OnCheckChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then grdBatch.Columns("").Visible = True Else grdBatch.Columns("").Visible = False
        Call CalculateTotals()
    End Sub

    ''' <summary>
    ''' CheckBox10 decides which of two grid columns is shown; the other is hidden.
    ''' </summary>
    Private Sub OnOptionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox10.CheckedChanged
        If CheckBox10.Checked = True Then
            grdBatch.Columns("").Visible = True
            grdBatch.Columns("").Visible = False
        Else
            grdBatch.Columns("").Visible = False
            grdBatch.Columns("").Visible = True
        End If


        Call CalculateTotals()
    End Sub
    Private Sub OnDescriptionKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            ' SuppressKeyPress keeps Enter from reaching the control, and SendKeys sends the
            ' replacement keystroke.
            e.SuppressKeyPress = True
            SendKeys.Send("")
        Else
            e.Handled = False
        End If


    End Sub
    Private Sub OnStatusChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Indexes 0 to 2 set the amount column to 100 and index 3 sets it to 150. Any other index,
        ' including -1 when nothing is selected, leaves the width as it is.
        Select Case ComboBox1.SelectedIndex
            Case 0, 1, 2
                colGRdAmount.Width = 100
            Case 3
                colGRdAmount.Width = 150
        End Select
        Call CalculateTotals()
    End Sub

    Private Sub OnSelectEmployeeClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEmployee.Click
        ' UserName is cleared before the dialog, so a value left from earlier is not read as this
        ' dialog's selection.
        DatabaseModule.UserName = ""
        AppFlags.SelectMode = True
        Dim oItem As New frmEmployee
        oItem.ShowDialog
        oItem.Dispose()
        ' Val of an empty string is 0, so the load runs for a positive numeric value or an empty
        ' one.
        If Val(DatabaseModule.UserName) > 0 Or (DatabaseModule.UserName = "" = True) Then
            LoadQuotationDetails(DatabaseModule.UserName)
        End If
        ' Cleared again so later readers of the shared field do not pick up this selection.
        DatabaseModule.UserName = ""
    End Sub
    Private Sub OnAmountKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' The key character code is compared with Keys.Enter, which is 13, the carriage return.
        ' Setting Handled stops the character from being inserted before the keystroke is sent.
        If AscW(e.KeyChar) = Keys.Enter Then
            e.Handled = True
            SendKeys.Send("")
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub OnQuantityKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If AscW(e.KeyChar) = Keys.Enter Then
            e.Handled = True
            SendKeys.Send("")
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub OnPriceKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If AscW(e.KeyChar) = Keys.Enter Then
            e.Handled = True
            SendKeys.Send("")
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub OnDiscountKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If AscW(e.KeyChar) = Keys.Enter Then
            e.Handled = True
            SendKeys.Send("")
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub OnTaxKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If AscW(e.KeyChar) = Keys.Enter Then
            e.Handled = True
            SendKeys.Send("")
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Same Enter handling as the other KeyPress handlers, here for the total field.
    ''' </summary>
    Private Sub OnTotalKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If AscW(e.KeyChar) = Keys.Enter Then
            e.Handled = True
            SendKeys.Send("")
        Else
            e.Handled = False
        End If
    End Sub

End Class
