Imports Support

Partial Public Class frmUser
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds the statement as an array of parts whose size and slot positions come from
    ''' ResourceReader, filling the slots with StringTable2 text and form values.
    ''' SharedHolder031.Run joins them into the shared DatabaseModule.SqlText, which is then run,
    ''' before the grid reloads and the controls reset. _isEditing, set by OnNewClick or
    ''' LoadSelectedUser, picks the branch.
    ''' </summary>
    Private Sub SaveUserRecord()
        Dim newId As Integer
        Dim sqlParts() As String
        If _isEditing Then
            ' This branch takes its key from NewPrimaryKeyGetter; CInt throws InvalidCastException
            ' when the returned value is not numeric.
            newId = CInt(NewPrimaryKeyGetter.Invoke(_dataBase, StringTable2.GetString(279671)))
            ' Every slot index below must lie inside the array created here, or the assignment
            ' throws IndexOutOfRangeException.
            sqlParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(143824))
            sqlParts(ResourceReader.ReadInt32(143828)) = StringTable2.GetString(279768)
            sqlParts(ResourceReader.ReadInt32(143832)) = SelfHolder007.Run(newId)
            sqlParts(ResourceReader.ReadInt32(143836)) = StringTable2.GetString(22544)
            ' Single quotes are doubled so typed text stays inside its SQL string literal; a login
            ' of O'Neil is written as O''Neil.
            sqlParts(ResourceReader.ReadInt32(143840)) = Holder045.Invoke(txtUserName).Replace("'", "''")
            sqlParts(ResourceReader.ReadInt32(143844)) = StringTable2.GetString(22544)
            sqlParts(ResourceReader.ReadInt32(143848)) = Holder045.Invoke(txtPassword).Replace("'", "''")
            sqlParts(ResourceReader.ReadInt32(143852)) = StringTable2.GetString(22544)
            sqlParts(ResourceReader.ReadInt32(143856)) = Holder045.Invoke(txtFullName).Replace("'", "''")
            sqlParts(ResourceReader.ReadInt32(143860)) = StringTable2.GetString(22544)
            ' The active box becomes a byte through GetCheckedByte and then text through
            ' ByteToTextConverter.
            sqlParts(ResourceReader.ReadInt32(143864)) = ByteToTextConverter.Invoke(GetCheckedByte(chkActive))
            sqlParts(ResourceReader.ReadInt32(143868)) = StringTable2.GetString(22544)
            ' The current date and time pass through DateTextConverter and ValueToDateConverter,
            ' then InstanceHolder093.Run formats the result with a DateFormat read from the
            ' resources. The next date slot repeats this with its own stored format.
            sqlParts(ResourceReader.ReadInt32(143872)) = InstanceHolder093.Run(ValueToDateConverter.Invoke(DateTextConverter.Invoke(CurrentDateTimeReader.Invoke())), CType(ResourceReader.ReadInt32(143876), DateFormat))
            sqlParts(ResourceReader.ReadInt32(143880)) = StringTable2.GetString(22544)
            sqlParts(ResourceReader.ReadInt32(143884)) = InstanceHolder093.Run(ValueToDateConverter.Invoke(DateTextConverter.Invoke(CurrentDateTimeReader.Invoke())), CType(ResourceReader.ReadInt32(143888), DateFormat))
            sqlParts(ResourceReader.ReadInt32(143892)) = StringTable2.GetString(22544)
            ' RecordStore.Flags.CurrentUserId fills two slots in this branch and one in the other.
            sqlParts(ResourceReader.ReadInt32(143896)) = SelfHolder007.Run(RecordStore.Flags.CurrentUserId)
            sqlParts(ResourceReader.ReadInt32(143900)) = StringTable2.GetString(22676)
            sqlParts(ResourceReader.ReadInt32(143904)) = SelfHolder007.Run(RecordStore.Flags.CurrentUserId)
            sqlParts(ResourceReader.ReadInt32(143908)) = StringTable2.GetString(21394)
            DatabaseModule.SqlText = SharedHolder031.Run(sqlParts)
        Else
            sqlParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(143912))
            sqlParts(ResourceReader.ReadInt32(143916)) = StringTable2.GetString(280028)
            sqlParts(ResourceReader.ReadInt32(143920)) = Holder045.Invoke(txtUserName).Replace("'", "''")
            sqlParts(ResourceReader.ReadInt32(143924)) = StringTable2.GetString(280089)
            sqlParts(ResourceReader.ReadInt32(143928)) = Holder045.Invoke(txtPassword).Replace("'", "''")
            sqlParts(ResourceReader.ReadInt32(143932)) = StringTable2.GetString(280122)
            sqlParts(ResourceReader.ReadInt32(143936)) = Holder045.Invoke(txtFullName).Replace("'", "''")
            sqlParts(ResourceReader.ReadInt32(143940)) = StringTable2.GetString(280163)
            sqlParts(ResourceReader.ReadInt32(143944)) = ByteToTextConverter.Invoke(GetCheckedByte(chkActive))
            sqlParts(ResourceReader.ReadInt32(143948)) = StringTable2.GetString(61327)
            sqlParts(ResourceReader.ReadInt32(143952)) = InstanceHolder093.Run(ValueToDateConverter.Invoke(DateTextConverter.Invoke(CurrentDateTimeReader.Invoke())), CType(ResourceReader.ReadInt32(143956), DateFormat))
            sqlParts(ResourceReader.ReadInt32(143960)) = StringTable2.GetString(61368)
            sqlParts(ResourceReader.ReadInt32(143964)) = SelfHolder007.Run(RecordStore.Flags.CurrentUserId)
            sqlParts(ResourceReader.ReadInt32(143968)) = StringTable2.GetString(280190)
            ' _currentRecordIndex is the key LoadSelectedUser read from the selected grid row, so
            ' this branch relies on a row having been loaded first.
            sqlParts(ResourceReader.ReadInt32(143972)) = SelfHolder007.Run(_currentRecordIndex)
            sqlParts(ResourceReader.ReadInt32(143976)) = ""
            DatabaseModule.SqlText = SharedHolder031.Run(sqlParts)
        End If
        ' The saved message and PendingEventsProcessor run only when SqlStatementRunner returns
        ' True; the reload below runs either way. SqlText is read here, before LoadUserList
        ' replaces it.
        If SqlStatementRunner.Invoke(_dataBase, DatabaseModule.SqlText) Then
            ModalDialogShower.Invoke(ReportContext.ActiveDocument.SavedMessage)
            PendingEventsProcessor.Execute()
        End If
        ' LoadUserList appends rows after the grid's existing ones, starting at RowCount, so this
        ' call on the grid comes before each reload in this file.
        PageLayout.Invoke(Holder41.Invoke(grdUsers))
        LoadUserList(ResourceReader.ReadInt32(143980) <> 0)
        SetControlsEnabled(ResourceReader.ReadInt32(143984) <> 0)
        ' These run after SetControlsEnabled, so they override whatever state its branch gave
        ' chkActive.
        Holder029.Invoke(chkActive, ResourceReader.ReadInt32(143988) <> 0)
        ControlVisibilitySetter.Invoke(chkActive, ResourceReader.ReadInt32(143992) <> 0)
    End Sub

    ''' <summary>
    ''' CByte throws OverflowException if the stored value lies outside 0–255.
    ''' </summary>
    Private Function GetCheckedByte(ByRef checkBox As CheckBox) As Byte
        If BoolConverter.Invoke(checkBox) Then
            Return CByte(ResourceReader.ReadInt32(143996))
        Else
            Return CByte(ResourceReader.ReadInt32(144000))
        End If
    End Function

    ''' <summary>
    ''' Reloads with the stored filter flag; the PageLayout call runs first, as in SaveUserRecord.
    ''' </summary>
    Private Sub OnRefreshClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        PageLayout.Invoke(Holder41.Invoke(grdUsers))
        LoadUserList(ResourceReader.ReadInt32(144004) <> 0)
    End Sub

    Private Sub OnKeyPressValidate(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        ' Each of these three lines passes the box's text through FiscalYearHolder.Run with a
        ' different StringTable2 string, an empty second string and stored numbers, then writes
        ' the result back. Each pass therefore works on the previous pass's output.
        SlotHolder075.Invoke(txtFilter, FiscalYearHolder.Run(SelfHolder042.Run(Holder045.Invoke(txtFilter)), StringTable2.GetString(232), "", ResourceReader.ReadInt32(144008), ResourceReader.ReadInt32(144012), CType(ResourceReader.ReadInt32(144016), CompareMethod)))
        SlotHolder075.Invoke(txtFilter, FiscalYearHolder.Run(SelfHolder042.Run(Holder045.Invoke(txtFilter)), StringTable2.GetString(10647), "", ResourceReader.ReadInt32(144020), ResourceReader.ReadInt32(144024), CType(ResourceReader.ReadInt32(144028), CompareMethod)))
        SlotHolder075.Invoke(txtFilter, FiscalYearHolder.Run(SelfHolder042.Run(Holder045.Invoke(txtFilter)), StringTable2.GetString(10650), "", ResourceReader.ReadInt32(144032), ResourceReader.ReadInt32(144036), CType(ResourceReader.ReadInt32(144040), CompareMethod)))
        ' When either test on the rewritten text equals its stored value, the empty branch leaves
        ' the key alone. Otherwise, a key matching the stored value is marked handled and the list
        ' reloads with the filter flag.
        If SlotHolder106.Run(SelfHolder042.Run(Holder045.Invoke(txtFilter)), "", ResourceReader.ReadInt32(144044) <> 0) = ResourceReader.ReadInt32(144048) Or EmptyStringCheck.Run(SelfHolder042.Run(Holder045.Invoke(txtFilter))) = ResourceReader.ReadInt32(144052) Then
        ElseIf InstanceHolder023.Invoke(e) = ResourceReader.ReadInt32(144056) Then
            KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(144060) <> 0)
            PageLayout.Invoke(Holder41.Invoke(grdUsers))
            LoadUserList(ResourceReader.ReadInt32(144064) <> 0)
        End If
    End Sub

    Private Sub OnExitClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        FormCloser.Invoke(Me)
    End Sub

    Private Sub OnNewClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ' _isEditing is set before SetControlsEnabled, so a later SaveUserRecord takes the branch
        ' for this flag. Holder043 then acts on the login box.
        _isEditing = ResourceReader.ReadInt32(144068) <> 0
        SetControlsEnabled(ResourceReader.ReadInt32(144072) <> 0)
        Holder043.Invoke(txtUserName)
    End Sub

    ''' <summary>
    ''' Save and Cancel follow enabled directly. For New, Edit, Delete and Close, enabled becomes 1
    ''' or 0 and is compared with a stored value, so each button is on only when that number
    ''' matches. For example, enabled True gives 1, and a button whose stored value is 1 turns on.
    ''' </summary>
    Private Sub SetControlsEnabled(ByVal enabled As Boolean)
        EnabledStateSetter.Invoke(btnSave, enabled)
        EnabledStateSetter.Invoke(btnCancel, enabled)
        EnabledStateSetter.Invoke(btnNew, If(enabled, 1, 0) = ResourceReader.ReadInt32(144076))
        EnabledStateSetter.Invoke(btnEdit, If(enabled, 1, 0) = ResourceReader.ReadInt32(144080))
        EnabledStateSetter.Invoke(btnDelete, If(enabled, 1, 0) = ResourceReader.ReadInt32(144084))
        EnabledStateSetter.Invoke(btnClose, If(enabled, 1, 0) = ResourceReader.ReadInt32(144088))
        ' The same 1-or-0 comparison picks the branch. The first branch empties the three text
        ' boxes and sets chkActive's visibility before calling Holder029; the second only calls
        ' Holder029 on the four controls.
        If (If(enabled, 1, 0) = ResourceReader.ReadInt32(144092)) Then
            SlotHolder075.Invoke(txtUserName, "")
            SlotHolder075.Invoke(txtPassword, "")
            SlotHolder075.Invoke(txtFullName, "")
            Holder029.Invoke(txtUserName, ResourceReader.ReadInt32(144096) <> 0)
            Holder029.Invoke(txtPassword, ResourceReader.ReadInt32(144100) <> 0)
            Holder029.Invoke(txtFullName, ResourceReader.ReadInt32(144104) <> 0)
            ControlVisibilitySetter.Invoke(chkActive, ResourceReader.ReadInt32(144108) <> 0)
            Holder029.Invoke(chkActive, ResourceReader.ReadInt32(144112) <> 0)
        Else
            Holder029.Invoke(txtUserName, ResourceReader.ReadInt32(144116) <> 0)
            Holder029.Invoke(txtPassword, ResourceReader.ReadInt32(144120) <> 0)
            Holder029.Invoke(txtFullName, ResourceReader.ReadInt32(144124) <> 0)
            Holder029.Invoke(chkActive, ResourceReader.ReadInt32(144128) <> 0)
        End If
    End Sub

    Private Sub OnAbortClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemAbort.Click
        ' HandleKeyDown also routes a stored shortcut key here, so the key and the button reset
        ' the controls the same way.
        SetControlsEnabled(ResourceReader.ReadInt32(144132) <> 0)
    End Sub
End Class
