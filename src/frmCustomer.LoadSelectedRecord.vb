' Loads the customer picked in the customers grid into the edit controls. It first checks the
' grid's row count and the selected id, and stops early on the guard values. A guarded id shows a
' message box instead. When chkNewEntry is checked it only calls Holder043 on txtId. Otherwise it
' builds SQL from the id, fills a fresh DataSet through the shared DatabaseModule connection,
' copies one row's columns into text boxes and cboGroup, sets chkStatus visibility, and disposes
' the DataSet and adapter.
Imports Support

Partial Public Class frmCustomer
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub LoadSelectedCustomer(ByVal sender As Object, ByVal e As EventArgs)

        Dim lSelectedId As Long
        Dim iRowHandle As Integer
        Dim dtCustomer As DataTable

        ' The main view is cast to a GridView and its row count is compared with a resource value;
        ' when they match, every branch below is skipped and the method does nothing.
        Dim bCheck As Boolean = ViewRowCountReader.Invoke(GridViewCaster.TryCastToGridView(MainViewGetter.Invoke(grdCustomers))) = ResourceReader.ReadInt32(37020)
        If Not bCheck Then
            ' Takes the selected row handle at a resource index, reads the cell of the column
            ' named by string 14184, and converts it to Long.
            lSelectedId = ValueToLongConverter.Invoke(GridViewCellValueReader.Invoke(gvCustomers, SelectedRowHandlesReader.Invoke(gvCustomers)(ResourceReader.ReadInt32(37024)), StringTable2.GetString(14184)))
            ' The If yields 1 or 0 for whether the id exceeds a resource threshold, and that bit
            ' is compared with another resource value; either this or NothingChecker is enough to
            ' leave before any message or load.
            bCheck = NothingChecker.Execute(lSelectedId) Or (If(lSelectedId > ResourceReader.ReadInt32(37028), 1, 0) = ResourceReader.ReadInt32(37032))
            If bCheck Then
                Exit Sub
            End If

            ' A single id value, read from resources, gets a message box and loads nothing.
            bCheck = (lSelectedId = ResourceReader.ReadInt32(37036))
            If bCheck Then
                MessageBoxShower.Invoke(StringTable2.GetString(67212), StringTable2.GetString(3923), CType(ResourceReader.ReadInt32(37040), MessageBoxButtons), CType(ResourceReader.ReadInt32(37044), MessageBoxIcon))
            Else
                ' When chkNewEntry is checked, no row is read from the database and only Holder043
                ' runs on txtId.
                bCheck = CheckBoxCheckedReader.Invoke(chkNewEntry)
                If bCheck Then
                    Holder043.Invoke(txtId)
                Else
                    ' iRowHandle holds the view's row count here, not a row handle, and the count
                    ' is tested again before the load.
                    iRowHandle = ViewRowCountReader.Invoke(GridViewCaster.TryCastToGridView(MainViewGetter.Invoke(grdCustomers)))
                    bCheck = (If(iRowHandle > ResourceReader.ReadInt32(37048), 1, 0) = ResourceReader.ReadInt32(37052))
                    If bCheck Then
                        Exit Sub
                    End If

                    ' The id is read the same way as above but kept in _customerId, which feeds
                    ' the SQL text below.
                    _customerId = ValueToLongConverter.Invoke(GridViewCellValueReader.Invoke(gvCustomers, SelectedRowHandlesReader.Invoke(gvCustomers)(ResourceReader.ReadInt32(37056)), StringTable2.GetString(14184)))
                    SetControlsEnabled(ResourceReader.ReadInt32(37060) <> 0)

                    ' The query text joins string 67317, the id as returned by SlotHolder009, and
                    ' string 68303.
                    DatabaseModule.SqlText = InstanceHolder095.Execute(StringTable2.GetString(67317), SlotHolder009.Execute(_customerId), StringTable2.GetString(68303))
                    ' DatabaseModule holds one shared connection, so its state is tested
                    ' before ConnectionOpener acts on it.
                    bCheck = (CInt(ConnectionStateReader.Invoke(DatabaseModule.Connection)) = ResourceReader.ReadInt32(37064))
                    If bCheck Then ConnectionOpener.Invoke(DatabaseModule.Connection)
                    ' The adapter and DataSet replace whatever DatabaseModule held from an earlier
                    ' call, so the module's members always reflect the latest load.
                    DatabaseModule.Adapter = DataAdapterFactory.Invoke(DatabaseModule.SqlText, DatabaseModule.Connection)
                    DatabaseModule.DataSet = DataSetFactory.Invoke()
                    DataSetFiller.Invoke(DatabaseModule.Adapter, DatabaseModule.DataSet)
                    ' Only the table at a resource index is used; each field below reads the row
                    ' at its own resource index from that table.
                    dtCustomer = TableAtIndexGetter.Invoke(DataSetTablesReader.Invoke(DatabaseModule.DataSet), ResourceReader.ReadInt32(37068))

                    ' Each field repeats one chain: row from the table, column by name,
                    ' SelfHolder134, then DayHolder.Execute, before SlotHolder075 writes the
                    ' result into the control.
                    SlotHolder075.Invoke(txtId, DayHolder.Execute("", SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtCustomer), ResourceReader.ReadInt32(37072)), StringTable2.GetString(14163)))))
                    ' Only txtId, txtNameEngl, txtNameArab and cboGroup get a Tag; the detail
                    ' boxes do not.
                    ControlTagSetter.Invoke(txtId, Holder045.Invoke(txtId))
                    SlotHolder075.Invoke(txtNameEngl, DayHolder.Execute("", SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtCustomer), ResourceReader.ReadInt32(37076)), StringTable2.GetString(32563)))))
                    ControlTagSetter.Invoke(txtNameEngl, Holder045.Invoke(txtNameEngl))
                    SlotHolder075.Invoke(txtNameArab, DayHolder.Execute("", SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtCustomer), ResourceReader.ReadInt32(37080)), StringTable2.GetString(27406)))))
                    ControlTagSetter.Invoke(txtNameArab, Holder045.Invoke(txtNameArab))
                    SlotHolder075.Invoke(txtDetail1, DayHolder.Execute("", SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtCustomer), ResourceReader.ReadInt32(37084)), StringTable2.GetString(32635)))))
                    SlotHolder075.Invoke(txtDetail2, DayHolder.Execute("", SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtCustomer), ResourceReader.ReadInt32(37088)), StringTable2.GetString(53461)))))
                    SlotHolder075.Invoke(txtDetail3, DayHolder.Execute("", SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtCustomer), ResourceReader.ReadInt32(37092)), StringTable2.GetString(53476)))))

                    ' Items are loaded from _comboBoxData before the text is set, and string 53512
                    ' is passed to the loader and also names the column read for the text.
                    ComboBoxLoader.Invoke(_comboBoxData, cboGroup, StringTable2.GetString(53489), StringTable2.GetString(53512), StringTable2.GetString(53537))
                    ComboBoxTextSetter.Invoke(cboGroup, DayHolder.Execute("", SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtCustomer), ResourceReader.ReadInt32(37096)), StringTable2.GetString(53512)))))
                    ' The combo's Tag comes from its text read late-bound, not from Holder045 as
                    ' for the text boxes.
                    ControlTagSetter.Invoke(cboGroup, LateBoundTextReader.Invoke(cboGroup))

                    SlotHolder075.Invoke(txtDetail4, DayHolder.Execute("", SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtCustomer), ResourceReader.ReadInt32(37100)), StringTable2.GetString(53573)))))
                    SlotHolder075.Invoke(txtDetail5, DayHolder.Execute("", SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtCustomer), ResourceReader.ReadInt32(37104)), StringTable2.GetString(53590)))))
                    SlotHolder075.Invoke(txtDetail6, DayHolder.Execute("", SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtCustomer), ResourceReader.ReadInt32(37108)), StringTable2.GetString(53609)))))
                    SlotHolder075.Invoke(txtDetail7, DayHolder.Execute("", SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtCustomer), ResourceReader.ReadInt32(37112)), StringTable2.GetString(53628)))))
                    SlotHolder075.Invoke(txtDetail8, DayHolder.Execute("", SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtCustomer), ResourceReader.ReadInt32(37116)), StringTable2.GetString(68346)))))
                    SlotHolder075.Invoke(txtDetail9, DayHolder.Execute("", SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtCustomer), ResourceReader.ReadInt32(37120)), StringTable2.GetString(68357)))))
                    SlotHolder075.Invoke(txtDetail10, DayHolder.Execute("", SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtCustomer), ResourceReader.ReadInt32(37124)), StringTable2.GetString(65034)))))

                    ' The status column is converted to Boolean, and each outcome picks its own
                    ' resource flag for chkStatus visibility.
                    bCheck = TextToBooleanConverter.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtCustomer), ResourceReader.ReadInt32(37128)), StringTable2.GetString(53558))))
                    If bCheck Then
                        ControlVisibilitySetter.Invoke(chkStatus, ResourceReader.ReadInt32(37132) <> 0)
                    Else
                        ControlVisibilitySetter.Invoke(chkStatus, ResourceReader.ReadInt32(37136) <> 0)
                    End If

                    ' dtCustomer is pointed at DataTableHolder.Value once the fields are copied.
                    dtCustomer = DataTableHolder.Value
                    ' The DataSet and adapter are disposed, but the shared connection is not
                    ' closed here.
                    ObjectDisposer.Invoke(DatabaseModule.DataSet)
                    ObjectDisposer.Invoke(DatabaseModule.Adapter)
                    _autoIdEnabled = ResourceReader.ReadInt32(37140) <> 0
                    ' This is the same call the new-entry branch makes, so both paths end by
                    ' calling Holder043 on txtId.
                    Holder043.Invoke(txtId)
                End If
            End If
        End If

    End Sub

End Class
