' Loads the slip printing defaults from the database into RecordStore.Defaults. BuildSlipReport
' may first open the connection held in DatabaseModule, then runs one query into a new data set
' and fills seventeen SlipSetting fields from one table of it. AppFlags.IsQuietMode picks the
' source: in quiet mode six settings get fixed strings and the other eleven come from one table,
' otherwise all seventeen come from a table at another stored index. The adapter and data set live
' in shared DatabaseModule fields while in use and are disposed at the end, but the connection is
' left in place.
Imports Support

Partial Public Class frmPrintSlip
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Takes nothing and returns nothing, so its only result is what it writes to
    ''' RecordStore.Defaults and to the SqlText, Adapter and DataSet fields of DatabaseModule.
    ''' </summary>
    Private Sub BuildSlipReport()
        Dim defaultsTable, slipTable As DataTable
        ' The value from ConnectionStateReader is converted with CInt and compared with an integer
        ' read from ResourceReader. The same local is reused further down for the quiet-mode flag.
        Dim condition As Boolean = CInt(ConnectionStateReader.Invoke(DatabaseModule.Connection)) = ResourceReader.ReadInt32(87052)
        ' ConnectionOpener runs only when the value read through ConnectionStateReader equals the stored number. It
        ' runs before the query below is built on the same connection.
        If condition Then ConnectionOpener.Invoke(DatabaseModule.Connection)
        ' SqlText is set in the shared module field before the adapter is built from it, which
        ' replaces any text left there by earlier code.
        DatabaseModule.SqlText = StringTable2.GetString(195474)
        ' The new adapter and data set replace whatever DatabaseModule held before. The fill has
        ' to run before either branch reads a table from DatabaseModule.DataSet.
        DatabaseModule.Adapter = DataAdapterFactory.Invoke(DatabaseModule.SqlText, DatabaseModule.Connection)
        DatabaseModule.DataSet = DataSetFactory.Invoke()
        DataSetFiller.Invoke(DatabaseModule.Adapter, DatabaseModule.DataSet)
        ' This reuses the connection test local. From here on it holds only the quiet-mode flag,
        ' which selects the branch.
        condition = AppFlags.IsQuietMode
        If condition Then
            ' In quiet mode, settings 01, 02 and 12 to 15 are fixed strings instead of table
            ' values. Settings 01 and 12 use the same key, 195104, so they get identical text.
            RecordStore.Defaults.SlipSetting01 = StringTable2.GetString(195104)
            RecordStore.Defaults.SlipSetting02 = StringTable2.GetString(196526)
            RecordStore.Defaults.SlipSetting12 = StringTable2.GetString(195104)
            RecordStore.Defaults.SlipSetting13 = StringTable2.GetString(195202)
            RecordStore.Defaults.SlipSetting14 = StringTable2.GetString(195271)
            RecordStore.Defaults.SlipSetting15 = StringTable2.GetString(195312)
            ' The table index comes from ResourceReader key 87056, while the other branch uses key
            ' 87104, so the two modes can read different tables of the same data set.
            defaultsTable = TableAtIndexGetter.Invoke(DataSetTablesReader.Invoke(DatabaseModule.DataSet), ResourceReader.ReadInt32(87056))
            ' Each setting uses the same chain: the table goes through CommentHolder and
            ' RowAccessor with its own row index (keys 87060, 87064 and so on, four apart), then
            ' through InstanceHolder022 with a field key and then SelfHolder134. Nothing here
            ' checks the row count, and any exception from these calls skips the disposal lines at
            ' the end.
            RecordStore.Defaults.SlipSetting03 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(defaultsTable), ResourceReader.ReadInt32(87060)), StringTable2.GetString(53461)))
            RecordStore.Defaults.SlipSetting04 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(defaultsTable), ResourceReader.ReadInt32(87064)), StringTable2.GetString(53476)))
            RecordStore.Defaults.SlipSetting05 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(defaultsTable), ResourceReader.ReadInt32(87068)), StringTable2.GetString(53512)))
            RecordStore.Defaults.SlipSetting06 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(defaultsTable), ResourceReader.ReadInt32(87072)), StringTable2.GetString(53573)))
            RecordStore.Defaults.SlipSetting07 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(defaultsTable), ResourceReader.ReadInt32(87076)), StringTable2.GetString(53590)))
            RecordStore.Defaults.SlipSetting08 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(defaultsTable), ResourceReader.ReadInt32(87080)), StringTable2.GetString(53609)))
            ' SlipSetting09 is the only value passed through ByteParser. Text it can't convert
            ' raises its error right here.
            RecordStore.Defaults.SlipSetting09 = ByteParser.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(defaultsTable), ResourceReader.ReadInt32(87084)), StringTable2.GetString(53419))))
            RecordStore.Defaults.SlipSetting10 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(defaultsTable), ResourceReader.ReadInt32(87088)), StringTable2.GetString(53371)))
            RecordStore.Defaults.SlipSetting11 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(defaultsTable), ResourceReader.ReadInt32(87092)), StringTable2.GetString(10821)))
            ' Settings 16 and 17 go through TextToBooleanConverter and TextToIntegerConverter.
            ' Both branches use the same field keys for them (195359 and 195386).
            RecordStore.Defaults.SlipSetting16 = TextToBooleanConverter.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(defaultsTable), ResourceReader.ReadInt32(87096)), StringTable2.GetString(195359))))
            RecordStore.Defaults.SlipSetting17 = TextToIntegerConverter.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(defaultsTable), ResourceReader.ReadInt32(87100)), StringTable2.GetString(195386))))
            ' Once all reads are done, the local table reference is replaced with
            ' DataTableHolder.Value.
            defaultsTable = DataTableHolder.Value
        Else
            slipTable = TableAtIndexGetter.Invoke(DataSetTablesReader.Invoke(DatabaseModule.DataSet), ResourceReader.ReadInt32(87104))
            ' In this branch all seventeen settings come from the table. Rows are indexed from
            ' keys 87108 to 87172, four apart.
            RecordStore.Defaults.SlipSetting01 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(slipTable), ResourceReader.ReadInt32(87108)), StringTable2.GetString(53396)))
            RecordStore.Defaults.SlipSetting02 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(slipTable), ResourceReader.ReadInt32(87112)), StringTable2.GetString(53434)))
            RecordStore.Defaults.SlipSetting03 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(slipTable), ResourceReader.ReadInt32(87116)), StringTable2.GetString(53461)))
            RecordStore.Defaults.SlipSetting04 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(slipTable), ResourceReader.ReadInt32(87120)), StringTable2.GetString(53476)))
            RecordStore.Defaults.SlipSetting05 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(slipTable), ResourceReader.ReadInt32(87124)), StringTable2.GetString(53512)))
            RecordStore.Defaults.SlipSetting06 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(slipTable), ResourceReader.ReadInt32(87128)), StringTable2.GetString(53573)))
            RecordStore.Defaults.SlipSetting07 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(slipTable), ResourceReader.ReadInt32(87132)), StringTable2.GetString(53590)))
            RecordStore.Defaults.SlipSetting08 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(slipTable), ResourceReader.ReadInt32(87136)), StringTable2.GetString(53609)))
            RecordStore.Defaults.SlipSetting09 = ByteParser.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(slipTable), ResourceReader.ReadInt32(87140)), StringTable2.GetString(53419))))
            RecordStore.Defaults.SlipSetting10 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(slipTable), ResourceReader.ReadInt32(87144)), StringTable2.GetString(53371)))
            RecordStore.Defaults.SlipSetting11 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(slipTable), ResourceReader.ReadInt32(87148)), StringTable2.GetString(10821)))
            ' Settings 12 to 15 here use field keys 113467, 195405, 195428 and 195451. These
            ' differ from the fixed-string keys of the quiet branch, so the two modes can produce
            ' different values for them.
            RecordStore.Defaults.SlipSetting12 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(slipTable), ResourceReader.ReadInt32(87152)), StringTable2.GetString(113467)))
            RecordStore.Defaults.SlipSetting13 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(slipTable), ResourceReader.ReadInt32(87156)), StringTable2.GetString(195405)))
            RecordStore.Defaults.SlipSetting14 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(slipTable), ResourceReader.ReadInt32(87160)), StringTable2.GetString(195428)))
            RecordStore.Defaults.SlipSetting15 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(slipTable), ResourceReader.ReadInt32(87164)), StringTable2.GetString(195451)))
            RecordStore.Defaults.SlipSetting16 = TextToBooleanConverter.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(slipTable), ResourceReader.ReadInt32(87168)), StringTable2.GetString(195359))))
            RecordStore.Defaults.SlipSetting17 = TextToIntegerConverter.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(slipTable), ResourceReader.ReadInt32(87172)), StringTable2.GetString(195386))))
            ' The local table reference is replaced in the same way as at the end of the quiet
            ' branch.
            slipTable = DataTableHolder.Value
        End If
        ' The data set is disposed before the adapter, and only after every setting has been read
        ' from it. The connection in DatabaseModule stays as it is. No Try/Finally wraps the
        ' method, so these lines run only if every read above succeeds.
        ObjectDisposer.Invoke(DatabaseModule.DataSet)
        ObjectDisposer.Invoke(DatabaseModule.Adapter)
    End Sub

End Class
