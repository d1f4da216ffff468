' Loads one saved invoice, chosen by _invoiceId, into the detail form. A first query fills the
' header controls from the first returned row, and a second query fills the line-item grid. Both
' queries run through the shared DatabaseModule connection, SQL text and adapter, and the
' connection is opened only if it is closed. SQL fragments and column names all come from
' StringTable2 lookups. Some header steps must run before the grid, because chkDiscount decides
' whether the last grid column is filled, and RecalculateTotals runs only after every grid row is
' written. Any exception is caught and shown in a message box, and controls set before it keep
' their new values.
Imports System.Data.OleDb
Imports Support

Partial Public Class frmInvoiceDetail

    ''' <summary>
    ''' Expects _invoiceId to be set before the call, because it is turned into text with CStr and
    ''' placed directly into both SQL strings.
    ''' </summary>
    Public Sub RecordToScreen()
        Dim I_rstDetail As DataTableReader
        Dim I_lngCtr As Integer
        Dim I_strA As String
        Dim I_strB As String
        Dim I_strC As String
        Dim I_strD As String
        Dim I_objDataAdapter As OleDbDataAdapter

        ' The header query is built from three string-table fragments placed around the invoice id
        ' and the wholesale default, and both values pass through CStr.
        DatabaseModule.SqlText = StringTable2.GetString(110042) & CStr(_invoiceId) & StringTable2.GetString(17016) & CStr(RecordStore.Defaults.CWholeSale) & StringTable2.GetString(17051)

        Try
            Dim I_dtbData As DataTable
            Dim I_dblTotal As Double
            Dim I_dblCreditLimit As Double

            ' The connection is shared through DatabaseModule and other code may leave it open, so
            ' it is opened only when its state is Closed. Opening a connection that is already
            ' open would throw.
            If DatabaseModule.Connection.State = ConnectionState.Closed Then
                DatabaseModule.Connection.Open()
            End If

            ' The adapter and dataset are kept on DatabaseModule and disposed once the header is
            ' read. Tables(0) is the only result of the header query.
            DatabaseModule.Adapter = New OleDbDataAdapter(DatabaseModule.SqlText, DatabaseModule.Connection)
            DatabaseModule.DataSet = New DataSet()
            DatabaseModule.Adapter.Fill(DatabaseModule.DataSet)
            I_dtbData = DatabaseModule.DataSet.Tables(0)

            ' Only Rows(0) is read, so an empty result throws here and the Catch below reports it.
            ' Prefixing an empty string turns a DBNull field into empty text instead of failing.
            ' The Tag keeps the loaded value next to what the user may edit.
            _invoiceIdTextBox.Text = "" & I_dtbData.Rows(0)(StringTable2.GetString(17092))
            _invoiceIdTextBox.Tag = _invoiceIdTextBox.Text

            ' When IsFiltered is False the name box stays empty. The Tag still gets the numeric
            ' field in both modes, so code that reads the Tag sees a value either way.
            If DatabaseModule.IsFiltered Then
                _customerNameTextBox.Text = "" & I_dtbData.Rows(0)(StringTable2.GetString(14163))
                _customerNameTextBox.Tag = CDbl(I_dtbData.Rows(0)(StringTable2.GetString(17111)))
            Else
                _customerNameTextBox.Text = ""
                _customerNameTextBox.Tag = CDbl(I_dtbData.Rows(0)(StringTable2.GetString(17111)))
            End If

            ' The address box shows the name field alone unless the second field is non-empty. In
            ' that case one of two separators goes between them, with a closing fragment after.
            ' The first separator is chosen when the field matches either of two string-table
            ' values or the row's ship-to flag is set.
            If ConvertNulltoEmptyString(I_dtbData.Rows(0)(StringTable2.GetString(32635))) <> "" Then
                If I_dtbData.Rows(0)(StringTable2.GetString(32635)) = StringTable2.GetString(87779) Or I_dtbData.Rows(0)(StringTable2.GetString(32635)) = StringTable2.GetString(87804) Or CBool(I_dtbData.Rows(0)(StringTable2.GetString(53558))) Then
                    _addressTextBox.Text = "" & I_dtbData.Rows(0)(StringTable2.GetString(27406)) & StringTable2.GetString(344) & I_dtbData.Rows(0)(StringTable2.GetString(32635)) & StringTable2.GetString(24774)
                Else
                    _addressTextBox.Text = "" & I_dtbData.Rows(0)(StringTable2.GetString(27406)) & StringTable2.GetString(87827) & I_dtbData.Rows(0)(StringTable2.GetString(32635)) & StringTable2.GetString(24774)
                End If
            Else
                _addressTextBox.Text = "" & I_dtbData.Rows(0)(StringTable2.GetString(27406))
            End If

            txtAttention.Text = "" & I_dtbData.Rows(0)(StringTable2.GetString(32563))

            ' The four shipping parts are read as A, B, D and C and joined in that same order. C
            ' also fills both post code boxes. Nulls become empty strings so the emptiness tests
            ' below work.
            I_strA = ConvertNulltoEmptyString(I_dtbData.Rows(0)(StringTable2.GetString(53461)))
            I_strB = ConvertNulltoEmptyString(I_dtbData.Rows(0)(StringTable2.GetString(53476)))
            I_strD = ConvertNulltoEmptyString(I_dtbData.Rows(0)(StringTable2.GetString(53512)))
            I_strC = ConvertNulltoEmptyString(I_dtbData.Rows(0)(StringTable2.GetString(53573)))

            _postCodeTextBox.Text = I_strC
            txtCompanyName.Text = "" & I_dtbData.Rows(0)(StringTable2.GetString(27406))
            txtShipAddress1.Text = I_strA
            txtShipAddress2.Text = I_strB
            txtShipAddress3.Text = I_strD
            _customerPostCodeTextBox.Text = I_strC
            _telephoneTextBox.Text = ConvertNulltoEmptyString(I_dtbData.Rows(0)(StringTable2.GetString(53590)))

            ' This flag also drives chkShipTo and chkPrintShipTo. When it is set, parts B and D
            ' appear only if non-empty, and the numeric field picks one of two separator sets and
            ' sets chkShipFormat. For example, with B empty, D filled and the number zero, the
            ' text is A, the fragment before D, D, the fragment before C, then C.
            If CBool(I_dtbData.Rows(0)(StringTable2.GetString(53558))) Then
                If CDbl(I_dtbData.Rows(0)(StringTable2.GetString(87840))) = 0 Then
                    If I_strB <> "" And I_strD <> "" Then
                        _customerAddressTextBox.Text = I_strA & StringTable2.GetString(69574) & I_strB & StringTable2.GetString(69581) & I_strD & StringTable2.GetString(69588) & I_strC
                    ElseIf I_strB <> "" And I_strD = "" Then
                        _customerAddressTextBox.Text = I_strA & StringTable2.GetString(69574) & I_strB & StringTable2.GetString(69588) & I_strC
                    ElseIf I_strB = "" And I_strD <> "" Then
                        _customerAddressTextBox.Text = I_strA & StringTable2.GetString(69581) & I_strD & StringTable2.GetString(69588) & I_strC
                    Else
                        _customerAddressTextBox.Text = I_strA
                    End If
                    chkShipFormat.Checked = True
                Else
                    If I_strB <> "" And I_strD <> "" Then
                        _customerAddressTextBox.Text = I_strA & StringTable2.GetString(69591) & I_strB & StringTable2.GetString(69588) & I_strD & StringTable2.GetString(69588) & I_strC
                    ElseIf I_strB <> "" And I_strD = "" Then
                        _customerAddressTextBox.Text = I_strA & StringTable2.GetString(69591) & I_strB & StringTable2.GetString(69588) & I_strC
                    ElseIf I_strB = "" And I_strD <> "" Then
                        _customerAddressTextBox.Text = I_strA & StringTable2.GetString(69588) & I_strD & StringTable2.GetString(69588) & I_strC
                    Else
                        _customerAddressTextBox.Text = I_strA
                    End If
                    chkShipFormat.Checked = False
                End If
                chkShipTo.Checked = True
                chkPrintShipTo.Checked = True
            Else
                ' Without the flag all four parts are joined unconditionally, so an empty B or D
                ' still leaves its separators in the text.
                _customerAddressTextBox.Text = I_strA & StringTable2.GetString(69588) & I_strB & StringTable2.GetString(69588) & I_strD & StringTable2.GetString(69588) & I_strC
                chkShipTo.Checked = False
                chkPrintShipTo.Checked = False
            End If

            _customerPhoneTextBox.Text = "" & I_dtbData.Rows(0)(StringTable2.GetString(53590))
            _facsimileTextBox.Text = "" & I_dtbData.Rows(0)(StringTable2.GetString(53609))

            ' With UseInvoiceDates off, all three pickers are set to today and txtTermDays is left
            ' as it was. The ship date is loaded only when the shipped flag is set; otherwise
            ' dtpShipDate keeps its previous value. txtTermDays is computed from the two pickers
            ' after they are assigned.
            If AppFlags.UseInvoiceDates Then
                _dateInvoicePicker.Value = CDate(I_dtbData.Rows(0)(StringTable2.GetString(17178)))
                _dateDuePicker.Value = CDate(I_dtbData.Rows(0)(StringTable2.GetString(27452)))
                If CBool(I_dtbData.Rows(0)(StringTable2.GetString(55459))) Then dtpShipDate.Value = CDate(I_dtbData.Rows(0)(StringTable2.GetString(85210)))
                txtTermDays.Text = StringDateHelpers.FormatDayDifference(_dateInvoicePicker.Value, _dateDuePicker.Value)
            Else
                _dateInvoicePicker.Value = Now.Date
                _dateDuePicker.Value = Now.Date
                dtpShipDate.Value = Now.Date
            End If

            txtPONumber.Text = "" & I_dtbData.Rows(0)(StringTable2.GetString(113442))
            _referenceDocTextBox.Text = "" & I_dtbData.Rows(0)(StringTable2.GetString(11681))
            _referenceDocTextBox.Tag = I_dtbData.Rows(0)(StringTable2.GetString(55438))

            ' Status is stored as the index itself, while invoice type is stored one-based, so a
            ' stored 3 selects index 2. A value outside a list's range throws and ends the load.
            cmbStatus.SelectedIndex = CInt(CDbl(I_dtbData.Rows(0)(StringTable2.GetString(17312))))
            cmbInvoiceType.SelectedIndex = CInt(CDbl(I_dtbData.Rows(0)(StringTable2.GetString(17339))) - 1)
            _remarkTextBox.Text = "" & ConvertNulltoEmptyString(I_dtbData.Rows(0)(StringTable2.GetString(55275)))

            ' In unfiltered mode the rep combo shows nothing, yet its Tag still holds the stored
            ' value minus one as a Double. A stored 4 gives a Tag of 3 in both modes.
            If DatabaseModule.IsFiltered Then
                cmbSalesRep.SelectedIndex = CInt(CDbl(I_dtbData.Rows(0)(StringTable2.GetString(87936))) - 1)
            Else
                cmbSalesRep.SelectedIndex = -1
            End If
            cmbSalesRep.Tag = CDbl(I_dtbData.Rows(0)(StringTable2.GetString(87936))) - 1

            ' A stored employee name is used when present. Otherwise the name is copied from the
            ' rep combo's current text, which depends on the selection made just above.
            If ConvertNulltoEmptyString(I_dtbData.Rows(0)(StringTable2.GetString(113467))) <> "" Then
                _employeeNameTextBox.Text = ConvertNulltoEmptyString(I_dtbData.Rows(0)(StringTable2.GetString(113467)))
            Else
                _employeeNameTextBox.Text = cmbSalesRep.Text
            End If
            _employeeNameTextBox.Tag = _employeeNameTextBox.Text

            If CBool(I_dtbData.Rows(0)(StringTable2.GetString(113490))) Then
                chkCommission.Checked = True
            Else
                chkCommission.Checked = False
            End If

            ' Ship-via is stored one-based, like type and rep. Index 0 disables the tracking box,
            ' and nothing here re-enables it for other indexes. The Tag keeps the loaded index.
            cmbShipVia.SelectedIndex = CInt(CDbl(I_dtbData.Rows(0)(StringTable2.GetString(87913))) - 1)
            If cmbShipVia.SelectedIndex = 0 Then txtTrackingNumber.Enabled = False
            cmbShipVia.Tag = cmbShipVia.SelectedIndex

            txtFOB.Text = "" & I_dtbData.Rows(0)(StringTable2.GetString(17132))
            txtCustomerRef.Text = "" & I_dtbData.Rows(0)(StringTable2.GetString(17147))

            ' The terms list is filled before selecting by value, because SelectedValue only
            ' matches items that are already bound. The row field read next uses the same
            ' string-table key as the second PopulateComboBox argument.
            _comboBoxData.PopulateComboBox(cmbTerms, StringTable2.GetString(14205), StringTable2.GetString(14220), StringTable2.GetString(14237))
            cmbTerms.SelectedValue = "" & I_dtbData.Rows(0)(StringTable2.GetString(14220))

            txtCarrier.Text = "" & ConvertNulltoEmptyString(I_dtbData.Rows(0)(StringTable2.GetString(54623)))
            txtTrackingNumber.Text = "" & ConvertNulltoEmptyString(I_dtbData.Rows(0)(StringTable2.GetString(54650)))
            txtUserField1.Text = "" & ConvertNulltoEmptyString(I_dtbData.Rows(0)(StringTable2.GetString(17358)))
            txtUserField2.Text = "" & ConvertNulltoEmptyString(I_dtbData.Rows(0)(StringTable2.GetString(17373)))
            txtUserField3.Text = "" & ConvertNulltoEmptyString(I_dtbData.Rows(0)(StringTable2.GetString(17276)))

            ' Only a stored value of exactly 1 selects tax-inclusive. Any other number, such as 0
            ' or 2, selects tax-exclusive.
            If CDbl(I_dtbData.Rows(0)(StringTable2.GetString(17224))) = 1 Then
                rdoTaxInclusive.Checked = True
                rdoTaxExclusive.Checked = False
            Else
                rdoTaxInclusive.Checked = False
                rdoTaxExclusive.Checked = True
            End If

            If CBool(I_dtbData.Rows(0)(StringTable2.GetString(55459))) Then
                chkShipped.Checked = True
            Else
                chkShipped.Checked = False
            End If

            If CBool(I_dtbData.Rows(0)(StringTable2.GetString(17289))) Then
                _paidStatusCheckBox.Checked = True
            Else
                _paidStatusCheckBox.Checked = False
            End If

            If CBool(I_dtbData.Rows(0)(StringTable2.GetString(17249))) Then
                chkPrinted.Checked = True
            Else
                chkPrinted.Checked = False
            End If

            If CBool(I_dtbData.Rows(0)(StringTable2.GetString(87963))) Then
                chkEmailed.Checked = True
            Else
                chkEmailed.Checked = False
            End If

            If CBool(I_dtbData.Rows(0)(StringTable2.GetString(85332))) Then
                chkVoid.Checked = True
            Else
                chkVoid.Checked = False
            End If

            If CBool(I_dtbData.Rows(0)(StringTable2.GetString(88052))) Then
                chkPosted.Checked = True
            Else
                chkPosted.Checked = False
            End If

            If CBool(I_dtbData.Rows(0)(StringTable2.GetString(113523))) Then
                chkRecurring.Checked = True
            Else
                chkRecurring.Checked = False
            End If

            ' The show-cost flag also sets the visibility of one grid column, so that column
            ' follows the saved invoice.
            If CBool(I_dtbData.Rows(0)(StringTable2.GetString(113556))) Then
                chkShowCost.Checked = True
                _dataGridView.Columns(StringTable2.GetString(113577)).Visible = True
            Else
                chkShowCost.Checked = False
                _dataGridView.Columns(StringTable2.GetString(113577)).Visible = False
            End If

            If CBool(I_dtbData.Rows(0)(StringTable2.GetString(113596))) Then
                chkTaxExempt.Checked = True
            Else
                chkTaxExempt.Checked = False
            End If

            ' The customer and mode combos read the same field, and the visible one is used, with
            ' the customer combo checked first. For the customer combo, values 1 to 11 map to
            ' indexes 0 to 10, and any other value leaves the selection unchanged. For the mode
            ' combo, 1 to 4 map to 0 to 3, and anything else falls back to 0. Select Case compares
            ' the Double exactly, so 2.5 matches none of the numbered cases.
            If DatabaseModule.IsFiltered Then
                If _cmbCustomer.Visible Then
                    I_dblTotal = CDbl(I_dtbData.Rows(0)(StringTable2.GetString(113629)))
                    Select Case I_dblTotal
                        Case 1
                            _cmbCustomer.SelectedIndex = 0
                        Case 2
                            _cmbCustomer.SelectedIndex = 1
                        Case 3
                            _cmbCustomer.SelectedIndex = 2
                        Case 4
                            _cmbCustomer.SelectedIndex = 3
                        Case 5
                            _cmbCustomer.SelectedIndex = 4
                        Case 6
                            _cmbCustomer.SelectedIndex = 5
                        Case 7
                            _cmbCustomer.SelectedIndex = 6
                        Case 8
                            _cmbCustomer.SelectedIndex = 7
                        Case 9
                            _cmbCustomer.SelectedIndex = 8
                        Case 10
                            _cmbCustomer.SelectedIndex = 9
                        Case 11
                            _cmbCustomer.SelectedIndex = 10
                    End Select
                ElseIf _modeComboBox.Visible Then
                    I_dblCreditLimit = CDbl(I_dtbData.Rows(0)(StringTable2.GetString(113629)))
                    Select Case I_dblCreditLimit
                        Case 1
                            _modeComboBox.SelectedIndex = 0
                        Case 2
                            _modeComboBox.SelectedIndex = 1
                        Case 3
                            _modeComboBox.SelectedIndex = 2
                        Case 4
                            _modeComboBox.SelectedIndex = 3
                        Case Else
                            _modeComboBox.SelectedIndex = 0
                    End Select
                End If

                If CBool(I_dtbData.Rows(0)(StringTable2.GetString(113664))) Then
                    chkRoundTotals.Checked = True
                Else
                    chkRoundTotals.Checked = False
                End If

                _customerTaxIdTextBox.Text = "" & ConvertNulltoEmptyString(I_dtbData.Rows(0)(StringTable2.GetString(113685)))
            Else
                ' Unfiltered mode clears the customer selection and leaves the round-totals box
                ' and tax id untouched.
                _cmbCustomer.SelectedIndex = -1
            End If

            ' The discount flag must be set before the grid is filled, because it decides whether
            ' column 13 of each line is written. The total boxes are filled from stored values
            ' only when the flag is set; otherwise they keep their old contents until
            ' RecalculateTotals runs.
            If CBool(I_dtbData.Rows(0)(StringTable2.GetString(113704))) Then
                chkDiscount.Checked = True
                _netTotalTextBox.Text = Format(CDbl(I_dtbData.Rows(0)(StringTable2.GetString(32664))), StringTable2.GetString(10638))
                _discountTextBox.Text = Format(CDbl(I_dtbData.Rows(0)(StringTable2.GetString(113717))), StringTable2.GetString(10638))
                _vatTextBox.Text = Format(CDbl(I_dtbData.Rows(0)(StringTable2.GetString(113744))), StringTable2.GetString(10638))
                txtFreight.Text = Format(CDbl(I_dtbData.Rows(0)(StringTable2.GetString(32714))), StringTable2.GetString(10638))
                _grandTotalTextBox.Text = Format(CDbl(I_dtbData.Rows(0)(StringTable2.GetString(27584))), StringTable2.GetString(10638))
            Else
                chkDiscount.Checked = False
            End If

            ' Header data is released before the detail query reuses DatabaseModule.SqlText.
            I_dtbData = Nothing
            DatabaseModule.DataSet.Dispose()
            DatabaseModule.Adapter.Dispose()

            ' The line-item query takes only the invoice id. It fills a fresh DatabaseModule.Table
            ' through a local adapter, and the Finally disposes that adapter even if Fill throws.
            DatabaseModule.SqlText = StringTable2.GetString(113775) & CStr(_invoiceId)

            If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()

            DatabaseModule.Table = New DataTable()
            I_objDataAdapter = New OleDbDataAdapter(DatabaseModule.SqlText, DatabaseModule.Connection)
            Try
                I_objDataAdapter.Fill(DatabaseModule.Table)
            Finally
                If I_objDataAdapter IsNot Nothing Then I_objDataAdapter.Dispose()
            End Try

            ' Existing rows are cleared, and then as many blank rows as the table holds are added
            ' at once. The reader walk fills them by counter, so grid row N gets record N; a
            ' 3-line invoice writes rows 0 to 2.
            _dataGridView.Rows.Clear()

            I_rstDetail = DatabaseModule.Table.CreateDataReader()
            I_lngCtr = 0

            If I_rstDetail.HasRows Then
                _dataGridView.Rows.Add(DatabaseModule.Table.Rows.Count)

                While I_rstDetail.Read()
                    With _dataGridView
                        .Rows(I_lngCtr).Cells(0).Value = I_rstDetail(StringTable2.GetString(8966))
                        .Rows(I_lngCtr).Cells(1).Value = ConvertNulltoEmptyString(I_rstDetail(StringTable2.GetString(8985)))
                        .Rows(I_lngCtr).Cells(2).Value = ConvertNulltoEmptyString(I_rstDetail(StringTable2.GetString(9004)))
                        .Rows(I_lngCtr).Cells(3).Value = ConvertNulltoEmptyString(I_rstDetail(StringTable2.GetString(114965)))
                        ' CDec and CDbl throw on a null numeric field, which ends the load through
                        ' the Catch. Cells 5 and 9 take the same field, and cell 8 reads the key
                        ' used for txtCustomerRef with a different format.
                        .Rows(I_lngCtr).Cells(4).Value = Format(CDec(I_rstDetail(StringTable2.GetString(9027))), StringTable2.GetString(10638))
                        .Rows(I_lngCtr).Cells(5).Value = Format(CDbl(I_rstDetail(StringTable2.GetString(18436))), StringTable2.GetString(10638))
                        ' Every occurrence of one string-table fragment is stripped from this text
                        ' field before display.
                        .Rows(I_lngCtr).Cells(6).Value = Replace(I_rstDetail(StringTable2.GetString(18453)), StringTable2.GetString(232), "")
                        .Rows(I_lngCtr).Cells(7).Value = Format(CDbl(I_rstDetail(StringTable2.GetString(18470))), StringTable2.GetString(10638))
                        .Rows(I_lngCtr).Cells(8).Value = Format(CDbl(I_rstDetail(StringTable2.GetString(17147))), StringTable2.GetString(12928))
                        .Rows(I_lngCtr).Cells(9).Value = Format(CDbl(I_rstDetail(StringTable2.GetString(18436))), StringTable2.GetString(10638))
                        .Rows(I_lngCtr).Cells(10).Value = Format(CDbl(I_rstDetail(StringTable2.GetString(18495))), StringTable2.GetString(10638))
                        .Rows(I_lngCtr).Cells(11).Value = Format(CDbl(I_rstDetail(StringTable2.GetString(18510))), StringTable2.GetString(10638))
                        .Rows(I_lngCtr).Cells(12).Value = "" & I_rstDetail(StringTable2.GetString(114978))
                        ' Column 13 is written only when chkDiscount is checked, as set from the
                        ' header row above; otherwise the cell stays empty.
                        If chkDiscount.Checked Then .Rows(I_lngCtr).Cells(13).Value = Format(CDbl(I_rstDetail(StringTable2.GetString(27700))), StringTable2.GetString(10638))
                    End With
                    I_lngCtr = I_lngCtr + 1
                End While
            End If

            I_rstDetail.Close()
            DatabaseModule.Adapter.Dispose()

            ' Totals are recalculated only after every grid row is in place, so they reflect the
            ' loaded lines.
            RecalculateTotals()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

End Class
