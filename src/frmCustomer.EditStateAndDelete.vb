' Controls the customer form's edit state and the removal of the customer selected in the grid.
' SetControlsEnabled is the shared switch. The load handler, the cmdSave path and the cmdDelete
' path each call it with a flag read from ConstantTable, then set btnDELETE through Holder029 and
' ControlVisibilitySetter in that same order. The cmdSave handler reads the selected row's id and
' name and runs two count queries against _dataBase. It reaches the confirmation dialog and the
' SQL statement only when neither count exceeds its limit. Both click handlers do nothing when the
' grid's main view reports the row count held in ConstantTable.
Imports Support
Imports BelriRia.Support

Partial Public Class frmCustomer
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The flag is turned into 1 or 0 and compared with a table value, so each button's state comes
    ''' from that comparison rather than from the flag itself. Only btnAdd and btnEdit take the flag
    ''' directly.
    ''' </summary>
    Private Sub SetControlsEnabled(ByVal enabled As Boolean)
        EnabledStateSetter.Invoke(btnAdd, enabled)
        EnabledStateSetter.Invoke(btnEdit, enabled)
        ' As a worked case, if GetValue(38816) returns 1 then btnSAVE follows the flag, and if it
        ' returns 0 then btnSAVE gets the opposite of the flag.
        EnabledStateSetter.Invoke(btnSAVE, If(enabled, 1, 0) = ConstantTable.GetValue(38816))
        EnabledStateSetter.Invoke(btnSAVE_CLOSE, If(enabled, 1, 0) = ConstantTable.GetValue(38820))
        EnabledStateSetter.Invoke(btnCANCEL, If(enabled, 1, 0) = ConstantTable.GetValue(38824))
        EnabledStateSetter.Invoke(btnRESET, If(enabled, 1, 0) = ConstantTable.GetValue(38828))
        EnabledStateSetter.Invoke(btnMore, If(enabled, 1, 0) = ConstantTable.GetValue(38832))

        ' Only this branch blanks the field controls. Going through the other branch keeps
        ' whatever the controls currently hold.
        If If(enabled, 1, 0) = ConstantTable.GetValue(38836) Then
            SlotHolder075.Invoke(ctlCO_NAME, "")
            SlotHolder075.Invoke(ctlCO_ADDRESS, "")
            SlotHolder075.Invoke(ctlCO_PHONE, "")
            SlotHolder075.Invoke(ctlCO_FAX, "")
            ' Email, website, registration number and mobile are reset through TextResetter with no
            ' value, not set to an empty string like the other fields.
            TextResetter.Invoke(ctlCO_EMAIL)
            TextResetter.Invoke(ctlCO_WEBSITE)
            TextResetter.Invoke(ctlCO_REG_NO)
            SlotHolder075.Invoke(ctlCO_DESIGNATION, "")
            SlotHolder075.Invoke(ctlCO_CONTACT_PERSON, "")
            TextResetter.Invoke(ctlCO_CONTACT_MOBILE)
            SlotHolder075.Invoke(ctlCO_REMARKS, "")
            SlotHolder075.Invoke(ctlCO_LOGO, "")
            SlotHolder075.Invoke(ctlCO_ICON, "")
            ' FINavigator and every field are adjusted only after all the values are cleared, so
            ' each control is emptied before its new setting is applied.
            ControlVisibilitySetter.Invoke(FINavigator, ConstantTable.GetValue(38840) <> 0)
            Holder029.Invoke(FINavigator, ConstantTable.GetValue(38844) <> 0)
            Holder029.Invoke(ctlCO_NAME, ConstantTable.GetValue(38848) <> 0)
            Holder029.Invoke(ctlCO_ADDRESS, ConstantTable.GetValue(38852) <> 0)
            Holder029.Invoke(ctlCO_PHONE, ConstantTable.GetValue(38856) <> 0)
            Holder029.Invoke(ctlCO_FAX, ConstantTable.GetValue(38860) <> 0)
            Holder029.Invoke(ctlCO_EMAIL, ConstantTable.GetValue(38864) <> 0)
            Holder029.Invoke(ctlCO_WEBSITE, ConstantTable.GetValue(38868) <> 0)
            Holder029.Invoke(ctlCO_REG_NO, ConstantTable.GetValue(38872) <> 0)
            Holder029.Invoke(ctlCO_DESIGNATION, ConstantTable.GetValue(38876) <> 0)
            Holder029.Invoke(ctlCO_CONTACT_PERSON, ConstantTable.GetValue(38880) <> 0)
            Holder029.Invoke(ctlCO_CONTACT_MOBILE, ConstantTable.GetValue(38884) <> 0)
            Holder029.Invoke(ctlCU_OPENING, ConstantTable.GetValue(38888) <> 0)
            ' ctlCU_OPENING is the only control whose drop-down style changes, and only in this
            ' branch. The other branch leaves its style as it was.
            DropDownStyleSetter.Invoke(ctlCU_OPENING, ConstantTable.GetValue(38892))
            Holder029.Invoke(ctlPARENT_CUSTOMER, ConstantTable.GetValue(38896) <> 0)
            Holder029.Invoke(ctlCO_REMARKS, ConstantTable.GetValue(38900) <> 0)
            Holder029.Invoke(ctlCO_LOGO, ConstantTable.GetValue(38904) <> 0)
            Holder029.Invoke(ctlCO_ICON, ConstantTable.GetValue(38908) <> 0)
        Else
            Holder029.Invoke(ctlCO_NAME, ConstantTable.GetValue(38912) <> 0)
            Holder029.Invoke(ctlCO_ADDRESS, ConstantTable.GetValue(38916) <> 0)
            Holder029.Invoke(ctlCO_PHONE, ConstantTable.GetValue(38920) <> 0)
            Holder029.Invoke(ctlCO_FAX, ConstantTable.GetValue(38924) <> 0)
            Holder029.Invoke(ctlCO_EMAIL, ConstantTable.GetValue(38928) <> 0)
            Holder029.Invoke(ctlCO_WEBSITE, ConstantTable.GetValue(38932) <> 0)
            Holder029.Invoke(ctlCO_REG_NO, ConstantTable.GetValue(38936) <> 0)
            Holder029.Invoke(ctlCO_DESIGNATION, ConstantTable.GetValue(38940) <> 0)
            Holder029.Invoke(ctlCO_CONTACT_PERSON, ConstantTable.GetValue(38944) <> 0)
            Holder029.Invoke(ctlCO_CONTACT_MOBILE, ConstantTable.GetValue(38948) <> 0)
            Holder029.Invoke(ctlCU_OPENING, ConstantTable.GetValue(38952) <> 0)
            Holder029.Invoke(ctlPARENT_CUSTOMER, ConstantTable.GetValue(38956) <> 0)
            Holder029.Invoke(ctlCO_REMARKS, ConstantTable.GetValue(38960) <> 0)
            Holder029.Invoke(ctlCO_LOGO, ConstantTable.GetValue(38964) <> 0)
            Holder029.Invoke(ctlCO_ICON, ConstantTable.GetValue(38968) <> 0)
            ControlVisibilitySetter.Invoke(FINavigator, ConstantTable.GetValue(38972) <> 0)
            Holder029.Invoke(FINavigator, ConstantTable.GetValue(38976) <> 0)
        End If
    End Sub

    ''' <summary>
    ''' On load, the form state is set first and btnDELETE after it. This is the same order used
    ''' after a removal and after starting an edit.
    ''' </summary>
    Private Sub HandleLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        SetControlsEnabled(ConstantTable.GetValue(38980) <> 0)
        Holder029.Invoke(btnDELETE, ConstantTable.GetValue(38984) <> 0)
        ControlVisibilitySetter.Invoke(btnDELETE, ConstantTable.GetValue(38988) <> 0)
    End Sub

    Private Sub DeleteCustomer(sender As Object, e As EventArgs) Handles cmdSave.Click
        Dim sCoName As String
        Dim lngCoId As Long
        Dim ans As Byte
        Dim cmd As String
        Dim ex As Exception

        ' The If part is empty, so when the row count equals the table value the handler ends
        ' without touching the grid or the database.
        If ViewRowCountReader.Invoke(GridViewCaster.TryCastToGridView(MainViewGetter.Invoke(grdCustomer))) = ConstantTable.GetValue(38992) Then
        Else
            ' The first entry of the selected row handles is read by an index from ConstantTable.
            ' If that row's id equals the value from entry 39000, the handler exits before any
            ' query runs.
            If ValueToLongConverter.Invoke(GridViewCellValueReader.Invoke(gvCustomer, SelectedRowHandlesReader.Invoke(gvCustomer)(ConstantTable.GetValue(38996)), StringTable2.GetString(14184))) = ConstantTable.GetValue(39000) Then
                Exit Sub
            End If
            Holder043.Invoke(grdCustomer)
            ' The id is read again after Holder043 runs on grdCustomer, so lngCoId reflects the
            ' selection at that point.
            lngCoId = ValueToLongConverter.Invoke(GridViewCellValueReader.Invoke(gvCustomer, SelectedRowHandlesReader.Invoke(gvCustomer)(ConstantTable.GetValue(39004)), StringTable2.GetString(14184)))
            ' The name is used only in the message texts and is never written back.
            sCoName = SharedHolder062.Execute(GridViewCellValueReader.Invoke(gvCustomer, SelectedRowHandlesReader.Invoke(gvCustomer)(ConstantTable.GetValue(39008)), StringTable2.GetString(27406)))
            ' Each query text is the id placed between two table strings. The first count that
            ' exceeds its limit stops the handler after showing a message naming the customer.
            cmd = InstanceHolder095.Execute(StringTable2.GetString(73415), SlotHolder009.Execute(lngCoId), StringTable2.GetString(73809))
            Try
                If QueryRecordCounter.Invoke(_dataBase, cmd) > ConstantTable.GetValue(39012) Then
                    MessageBoxShower.Invoke(InstanceHolder095.Execute(StringTable2.GetString(73852), sCoName, StringTable2.GetString(73889)), StringTable2.GetString(3923), CType(ConstantTable.GetValue(39016), MessageBoxButtons), CType(ConstantTable.GetValue(39020), MessageBoxIcon))
                    Exit Sub
                End If
                cmd = InstanceHolder095.Execute(StringTable2.GetString(73988), SlotHolder009.Execute(lngCoId), StringTable2.GetString(73809))
                If QueryRecordCounter.Invoke(_dataBase, cmd) > ConstantTable.GetValue(39024) Then
                    MessageBoxShower.Invoke(InstanceHolder095.Execute(StringTable2.GetString(73852), sCoName, StringTable2.GetString(74404)), StringTable2.GetString(3923), CType(ConstantTable.GetValue(39028), MessageBoxButtons), CType(ConstantTable.GetValue(39032), MessageBoxIcon))
                    Exit Sub
                End If
            Catch ex
                ' Any exception from either count query shows its message and exits, so no
                ' confirmation is asked and no statement runs.
                MessageBoxShower.Invoke(ExceptionMessageReader.Invoke(ex), StringTable2.GetString(3688), CType(ConstantTable.GetValue(39036), MessageBoxButtons), CType(ConstantTable.GetValue(39040), MessageBoxIcon))
                Exit Sub
            End Try

            ' The dialog result is narrowed with CByte, so ans holds the numeric value of the
            ' chosen button.
            ans = CByte(DefaultButtonMessageBoxShower.Invoke(DayHolder.Execute(StringTable2.GetString(74505), sCoName), StringTable2.GetString(32208), CType(ConstantTable.GetValue(39044), MessageBoxButtons), CType(ConstantTable.GetValue(39048), MessageBoxIcon), CType(ConstantTable.GetValue(39052), MessageBoxDefaultButton)))
            ' The statement runs only when the answer equals the value from entry 39056. Any other
            ' answer leaves the grid and the form unchanged.
            If ans = ConstantTable.GetValue(39056) Then
                cmd = DayHolder.Execute(StringTable2.GetString(74594), SlotHolder009.Execute(lngCoId))
                ' The message form is shown only when SqlStatementRunner returns True. The reset
                ' of the form state and the row removal below run whatever it returns.
                If SqlStatementRunner.Invoke(_dataBase, cmd) Then
                    ReportContext.ActiveDocument.MessageForm = My.Forms.frmMessage
                    ModalDialogShower.Invoke(ReportContext.ActiveDocument.MessageForm)
                End If
                SetControlsEnabled(ConstantTable.GetValue(39060) <> 0)
                Holder029.Invoke(btnDELETE, ConstantTable.GetValue(39064) <> 0)
                ControlVisibilitySetter.Invoke(btnDELETE, ConstantTable.GetValue(39068) <> 0)
                ' The removed row is located by the focused handle, while the id above came from
                ' the selected handles.
                GridViewRowDeleter.Invoke(gvCustomer, FocusedRowHandleReader.Invoke(gvCustomer))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs when cmdDelete is clicked and uses the same row-count guard as the cmdSave handler. The
    ''' selected customer is loaded before the form state changes, so the fields hold that
    ''' customer's values when SetControlsEnabled adjusts them.
    ''' </summary>
    Private Sub StartEditing(sender As Object, e As EventArgs) Handles cmdDelete.Click
        If ViewRowCountReader.Invoke(GridViewCaster.TryCastToGridView(MainViewGetter.Invoke(grdCustomer))) = ConstantTable.GetValue(39072) Then
        Else
            Holder043.Invoke(grdCustomer)
            LoadSelectedCustomer(ObjectValueGetter.Execute(sender), e)
            SetControlsEnabled(ConstantTable.GetValue(39076) <> 0)
            Holder029.Invoke(btnDELETE, ConstantTable.GetValue(39080) <> 0)
            ControlVisibilitySetter.Invoke(btnDELETE, ConstantTable.GetValue(39084) <> 0)
        End If
    End Sub

    ''' <summary>
    ''' Takes the standard event signature and has an empty body, so calling it has no effect.
    ''' </summary>
    Private Sub HandleEmptyEvent(sender As Object, e As EventArgs)
    End Sub

End Class
