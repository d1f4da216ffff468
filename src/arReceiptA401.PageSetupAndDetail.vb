' Builds a printed receipt from the settings and line items on the open invoice detail form.
' ReportStart picks paper size and margins from the form's print type, blanks every text box and
' copies the form title in upper case. Each Detail1 Format fills one line from row _currentRow of
' grdComm and then advances that index, so lines follow grid order.
#Region "Imports"
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
#End Region

Partial Public Class arReceiptA401
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private Sub OnReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        '-- PageSettings
        With Me.PageSettings
            ' All four margins start at 0.2; only print type index 2 later narrows the sides.
            .Margins.Left = 0.2!
            .Margins.Right = 0.2!
            .Margins.Top = 0.2!
            .Margins.Bottom = 0.2!
            .Orientation = PageOrientation.Portrait
            ' Index 0 gives DL envelope and 1 German fanfold. Index 2 gives US fanfold with side
            ' margins of 0.1 and top and bottom left at 0.2. Any other index, including -1 with
            ' nothing selected, keeps the current paper kind.
            Select Case frmInvoiceDetail.DefInstance.cboPrintType.SelectedIndex
                Case 0
                    .PaperKind = System.Drawing.Printing.PaperKind.DLEnvelope
                Case 1
                    .PaperKind = System.Drawing.Printing.PaperKind.GermanStandardFanfold
                Case 2
                    .PaperKind = System.Drawing.Printing.PaperKind.USStandardFanfold
                    .Margins.Left = 0.1!
                    .Margins.Right = 0.1!
            End Select
        End With

        With Me

            ' A field that no later handler fills therefore prints empty.
            .txtInvoice.Text = ""

            .txtCustomer.Text = ""
            .txtAddress1.Text = ""
            .txtAddress2.Text = ""
            .txtAddress3.Text = ""
            .txtCitySt.Text = ""
            .txtTel2.Text = ""
            .txtAccount.Text = ""
            .txtInvoice1999.Text = ""
            .txtDate1999.Text = ""
            .txtName2.Text = ""
            .txtAddr3.Text = ""
            .txtCityState2.Text = ""
            .txtAccount2.Text = ""
            .txtTel.Text = ""
            .txtCustomer3.Text = ""
            .txtAddress1_1.Text = ""
            .txtAddress2_2.Text = ""
            .txtAddress3_3.Text = ""
            .txtCityState3.Text = ""
            .txtTel3.Text = ""
            .txtAccount3.Text = ""

            .txtInvoiceDate.Text = ""
            .txtItemDate.Text = ""

            .txtCustomerName.Text = ""

            .txtItemNo.Text = ""
            .txtDescription.Text = ""
            .txtQuantity.Text = ""
            .txtUnitPrice.Text = ""
            .txtDiscount.Text = ""
            .txtAmount.Text = ""
            .txtTotal.Text = ""
            .txtRemark.Text = ""
            .txtCurrency.Text = ""

            .lblTitle.Text = UCase(frmInvoiceDetail.DefInstance.lblTitle.Text)
        End With
    End Sub

    Private Sub OnDetailFormat(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        ' This handler only reads _rowCount and never increments it.
        Me.txtItemNo.Text = CStr(_rowCount) & ""

        With frmInvoiceDetail.DefInstance

            ' Cells 1 and 2 are joined only when cblName is checked. Cell 3 is appended when it is
            ' non-blank after trimming and chkShowRemark is checked.
            If .cblName.Checked Then
                Me.txtDescription.Text = Trim(CStr(.grdComm.Rows(_currentRow).Cells(1).Value)) & "" & Trim(CStr(.grdComm.Rows(_currentRow).Cells(2).Value))
            Else
                Me.txtDescription.Text = Trim(CStr(.grdComm.Rows(_currentRow).Cells(1).Value))
            End If

            If Trim(CStr(.grdComm.Rows(_currentRow).Cells(3).Value)) <> "" Then
                If .chkShowRemark.Checked Then
                    Me.txtDescription.Text = Me.txtDescription.Text & "" & Trim(CStr(.grdComm.Rows(_currentRow).Cells(3).Value))
                End If
            End If

            ' CDbl throws on a non-numeric quantity, so cell 4 of each printed row must hold a
            ' number.
            Me.txtQuantity.Text = Format(CDbl(.grdComm.Rows(_currentRow).Cells(4).Value), "")
            Me.txtRemark.Text = Trim(CStr(.grdComm.Rows(_currentRow).Cells(5).Value))
        End With

        If frmInvoiceDetail.DefInstance.chkPrintAmount.Checked Then
            With frmInvoiceDetail.DefInstance
                Me.txtUnitPrice.Text = Format(CDbl(.grdComm.Rows(_currentRow).Cells(6).Value), "")
                If frmInvoiceDetail.DefInstance.optDiscountAmount.Checked Then
                    Me.txtDiscount.Text = Format(CDbl(.grdComm.Rows(_currentRow).Cells(7).Value), "")
                Else
                    ' Without optDiscountAmount, cell 8 is shown as raw text with no numeric
                    ' conversion.
                    Me.txtDiscount.Text = CStr(.grdComm.Rows(_currentRow).Cells(8).Value & "")
                End If
                Me.txtAmount.Text = Format(CDbl(.grdComm.Rows(_currentRow).Cells(9).Value), "")
            End With
            ' The total adds the amount parsed back from the displayed text. Rows printed without
            ' amounts add nothing.
            _runningTotal += CDbl(Me.txtAmount.Text)
        Else
            With frmInvoiceDetail.DefInstance
                Me.txtUnitPrice.Text = .lblNoAmount.Text
                Me.txtDiscount.Text = .lblNoAmount.Text
                Me.txtAmount.Text = .lblNoAmount.Text
            End With
        End If

        ' Advancing last means a handler that starts at row 0 reads row 0 first, then row 1.
        _currentRow += 1
    End Sub

End Class
