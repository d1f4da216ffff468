' Loads the fifty-one product slip settings into RecordStore.Product from a database query, using
' one of two read paths chosen by AppFlags.IsQuietMode. BuildSlipPrintData works through shared
' DatabaseModule fields. It may open DatabaseModule.Connection, stores the query text, adapter and
' dataset there, fills the dataset, reads values out of one of its tables, and disposes the
' dataset and adapter in a Finally block. In quiet mode, slots 01 to 06 take fixed strings from
' StringTable2 and the rest come from the table; in the other mode every slot comes from the
' table. Each table read is the same nested call chain, with a per-slot index from ResourceReader
' and a per-slot name from StringTable2, and some slots add a conversion step.
Imports Support

Partial Public Class frmPrintSlip
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Takes no arguments and returns nothing; its whole result is the set of SlipSetting fields on
    ''' RecordStore.Product, which it overwrites in place. The fields are written one at a time, so
    ''' an exception part way through leaves earlier slots with new values and later slots with
    ''' whatever they held before. After a failure the record can therefore mix values from this
    ''' call and an earlier one.
    ''' </summary>
    Private Sub BuildSlipPrintData()
        ' Only one of these tables is assigned on any call: dtbQuiet in the quiet branch and
        ' dtbStandard in the other. Both come from the same filled dataset, but at different table
        ' indexes read from ResourceReader.
        Dim dtbQuiet, dtbStandard As DataTable
        ' bFlag compares the connection state, converted to Integer, with an integer read from
        ' ResourceReader. The open call below runs only when they are equal, so a connection in
        ' any other state is passed on as it is.
        Dim bFlag As Boolean = CInt(ConnectionStateReader.Invoke(DatabaseModule.Connection)) = ResourceReader.ReadInt32(86656)
        ' The opener gets the same shared DatabaseModule.Connection that the adapter is given
        ' next, so this step has to come before the fill; the method does not change the
        ' connection state again after this.
        If bFlag Then ConnectionOpener.Invoke(DatabaseModule.Connection)
        ' The query text is stored on the shared DatabaseModule rather than in a local, so it
        ' replaces whatever text was last left there; the adapter on the next line is built from
        ' this stored value.
        DatabaseModule.SqlText = StringTable2.GetString(192240)
        DatabaseModule.Adapter = DataAdapterFactory.Invoke(DatabaseModule.SqlText, DatabaseModule.Connection)
        ' Adapter and DataSet are created before the Try, so if either factory throws, the Finally
        ' block never runs and nothing is disposed by this method.
        DatabaseModule.DataSet = DataSetFactory.Invoke()
        Try
        ' The fill is inside the Try so that a failed fill still reaches the Finally block that
        ' disposes the dataset and adapter. Every table index, per-slot index and name used below
        ' refers to what this fill returns.
        DataSetFiller.Invoke(DatabaseModule.Adapter, DatabaseModule.DataSet)
        ' bFlag is reused here for a different question: whether the application is in quiet mode.
        ' The connection check has already been acted on, so its earlier value is not needed
        ' again.
        bFlag = AppFlags.IsQuietMode
        ' Both branches fill the same fifty-one fields. The branch decides where slots 01 to 06
        ' come from, which result table is read and which ResourceReader indexes are used.
        If bFlag Then
            ' In quiet mode the first six slots are not read from the database at all; each gets a
            ' string straight from StringTable2. Slots 01 and 03 get the same entry, so in this
            ' mode they always hold equal values.
            RecordStore.Product.SlipSetting01 = StringTable2.GetString(195104)
            RecordStore.Product.SlipSetting02 = StringTable2.GetString(195147)
            RecordStore.Product.SlipSetting03 = StringTable2.GetString(195104)
            RecordStore.Product.SlipSetting04 = StringTable2.GetString(195202)
            RecordStore.Product.SlipSetting05 = StringTable2.GetString(195271)
            RecordStore.Product.SlipSetting06 = StringTable2.GetString(195312)
            ' The quiet branch reads the dataset's table at one ResourceReader index and the
            ' standard branch at another, so the two modes can read different result tables from
            ' the same query. From here to the end of the branch, the ResourceReader offsets
            ' advance in steps of four, one per read, in slot order.
            dtbQuiet = TableAtIndexGetter.Invoke(DataSetTablesReader.Invoke(DatabaseModule.DataSet), ResourceReader.ReadInt32(86660))
            ' Every database-backed slot uses this chain. CommentHolder is applied to the table,
            ' RowAccessor picks an item at an index read from ResourceReader, InstanceHolder022
            ' looks up the entry named by a StringTable2 string, and SelfHolder134 yields the
            ' value that is stored. For slots 07 to 51 the StringTable2 name is the same in both
            ' branches while the ResourceReader index differs, so a new slot needs one name plus
            ' one index in each branch.
            RecordStore.Product.SlipSetting07 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86664)), StringTable2.GetString(53461)))
            RecordStore.Product.SlipSetting08 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86668)), StringTable2.GetString(53476)))
            RecordStore.Product.SlipSetting09 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86672)), StringTable2.GetString(53512)))
            RecordStore.Product.SlipSetting10 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86676)), StringTable2.GetString(53573)))
            RecordStore.Product.SlipSetting11 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86680)), StringTable2.GetString(53590)))
            RecordStore.Product.SlipSetting12 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86684)), StringTable2.GetString(53609)))
            ' Slot 13 alone passes through ByteParser. Keep that wrapper matching in the
            ' standard branch so both modes store the same kind of value.
            RecordStore.Product.SlipSetting13 = ByteParser.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86688)), StringTable2.GetString(53419))))
            RecordStore.Product.SlipSetting14 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86692)), StringTable2.GetString(53371)))
            RecordStore.Product.SlipSetting15 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86696)), StringTable2.GetString(10821)))
            ' Slots 16, 17, 18 and 46 take a numeric path in both branches. LeadingNumberParser
            ' turns the text into a number, WholeNumberRounder.Execute rounds it, and CByte
            ' narrows it to a Byte. A rounded value of 12 is stored as 12. A value outside 0 to
            ' 255, such as 300 or -1, makes CByte throw an OverflowException, which leaves the
            ' method after the Finally block runs, with the slots not yet reached left unchanged.
            RecordStore.Product.SlipSetting16 = CByte(WholeNumberRounder.Execute(LeadingNumberParser.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86700)), StringTable2.GetString(54548))))))
            RecordStore.Product.SlipSetting17 = CByte(WholeNumberRounder.Execute(LeadingNumberParser.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86704)), StringTable2.GetString(54569))))))
            ' Slots 39 to 45 and 47 to 49 go through SelfHolder042, and 21 to 26, 31 to 34 and 50
            ' go through TextToBooleanConverter. Each slot uses the same wrapper in both branches, and that
            ' pairing must be kept when either branch changes.
            RecordStore.Product.SlipSetting18 = CByte(WholeNumberRounder.Execute(LeadingNumberParser.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86708)), StringTable2.GetString(54598))))))
            ' Slots 19 and 20 store the value without any conversion, as do slots 07 to 12, 14,
            ' 15, 27 to 30 and 35 to 38.
            RecordStore.Product.SlipSetting19 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86712)), StringTable2.GetString(54623)))
            RecordStore.Product.SlipSetting20 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86716)), StringTable2.GetString(54650)))
            ' What is stored is whatever TextToBooleanConverter returns, so a change to that
            ' converter changes all eleven slots that pass through it at once.
            RecordStore.Product.SlipSetting21 = TextToBooleanConverter.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86720)), StringTable2.GetString(54775))))
            RecordStore.Product.SlipSetting22 = TextToBooleanConverter.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86724)), StringTable2.GetString(54814))))
            RecordStore.Product.SlipSetting23 = TextToBooleanConverter.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86728)), StringTable2.GetString(54845))))
            RecordStore.Product.SlipSetting24 = TextToBooleanConverter.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86732)), StringTable2.GetString(54874))))
            RecordStore.Product.SlipSetting25 = TextToBooleanConverter.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86736)), StringTable2.GetString(54905))))
            RecordStore.Product.SlipSetting26 = TextToBooleanConverter.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86740)), StringTable2.GetString(54938))))
            ' Slots 27 to 30 sit between the two Boolean runs but store the value unconverted;
            ' moving a slot into either run changes what is stored for it.
            RecordStore.Product.SlipSetting27 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86744)), StringTable2.GetString(54685)))
            RecordStore.Product.SlipSetting28 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86748)), StringTable2.GetString(54714)))
            RecordStore.Product.SlipSetting29 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86752)), StringTable2.GetString(54735)))
            RecordStore.Product.SlipSetting30 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86756)), StringTable2.GetString(54754)))
            RecordStore.Product.SlipSetting31 = TextToBooleanConverter.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86760)), StringTable2.GetString(54975))))
            RecordStore.Product.SlipSetting32 = TextToBooleanConverter.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86764)), StringTable2.GetString(55006))))
            RecordStore.Product.SlipSetting33 = TextToBooleanConverter.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86768)), StringTable2.GetString(55029))))
            RecordStore.Product.SlipSetting34 = TextToBooleanConverter.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86772)), StringTable2.GetString(55050))))
            RecordStore.Product.SlipSetting35 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86776)), StringTable2.GetString(55073)))
            RecordStore.Product.SlipSetting36 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86780)), StringTable2.GetString(55112)))
            RecordStore.Product.SlipSetting37 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86784)), StringTable2.GetString(55143)))
            RecordStore.Product.SlipSetting38 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86788)), StringTable2.GetString(55172)))
            RecordStore.Product.SlipSetting39 = SelfHolder042.InvokeStatic(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86792)), StringTable2.GetString(44043))))
            RecordStore.Product.SlipSetting40 = SelfHolder042.InvokeStatic(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86796)), StringTable2.GetString(44015))))
            RecordStore.Product.SlipSetting41 = SelfHolder042.InvokeStatic(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86800)), StringTable2.GetString(17358))))
            RecordStore.Product.SlipSetting42 = SelfHolder042.InvokeStatic(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86804)), StringTable2.GetString(17373))))
            RecordStore.Product.SlipSetting43 = SelfHolder042.InvokeStatic(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86808)), StringTable2.GetString(55203))))
            RecordStore.Product.SlipSetting44 = SelfHolder042.InvokeStatic(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86812)), StringTable2.GetString(55218))))
            RecordStore.Product.SlipSetting45 = SelfHolder042.InvokeStatic(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86816)), StringTable2.GetString(55237))))
            ' Slot 46 lies inside the SelfHolder042 run but takes the numeric Byte path instead,
            ' so code that treats 39 to 49 as one group has to handle it separately.
            RecordStore.Product.SlipSetting46 = CByte(WholeNumberRounder.Execute(LeadingNumberParser.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86820)), StringTable2.GetString(27538))))))
            RecordStore.Product.SlipSetting47 = SelfHolder042.InvokeStatic(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86824)), StringTable2.GetString(14220))))
            RecordStore.Product.SlipSetting48 = SelfHolder042.InvokeStatic(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86828)), StringTable2.GetString(55256))))
            RecordStore.Product.SlipSetting49 = SelfHolder042.InvokeStatic(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86832)), StringTable2.GetString(55275))))
            RecordStore.Product.SlipSetting50 = TextToBooleanConverter.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86836)), StringTable2.GetString(195359))))
            ' Slot 51 alone passes through TextToIntegerConverter.
            RecordStore.Product.SlipSetting51 = TextToIntegerConverter.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbQuiet), ResourceReader.ReadInt32(86840)), StringTable2.GetString(195386))))
            dtbQuiet = DataTableHolder.Value
        Else
            ' The standard branch takes its table at a different ResourceReader index from the
            ' quiet branch. From here every slot, including 01 to 06, is read from that table.
            dtbStandard = TableAtIndexGetter.Invoke(DataSetTablesReader.Invoke(DatabaseModule.DataSet), ResourceReader.ReadInt32(86844))
            ' Slots 01 and 02 use StringTable2 names that the quiet branch never reads, because in
            ' quiet mode the same slots hold fixed strings instead.
            RecordStore.Product.SlipSetting01 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86848)), StringTable2.GetString(53396)))
            RecordStore.Product.SlipSetting02 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86852)), StringTable2.GetString(53434)))
            ' Statement order here is not slot order: 01 and 02 come first, then 07 to 49, then 03
            ' to 06, then 50 and 51. The ResourceReader offsets follow statement order in steps of
            ' four, so the indexes for 03 to 06 come after the one for 49. A new read needs an
            ' offset that does not collide with any of these.
            RecordStore.Product.SlipSetting07 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86856)), StringTable2.GetString(53461)))
            RecordStore.Product.SlipSetting08 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86860)), StringTable2.GetString(53476)))
            RecordStore.Product.SlipSetting09 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86864)), StringTable2.GetString(53512)))
            RecordStore.Product.SlipSetting10 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86868)), StringTable2.GetString(53573)))
            RecordStore.Product.SlipSetting11 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86872)), StringTable2.GetString(53590)))
            RecordStore.Product.SlipSetting12 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86876)), StringTable2.GetString(53609)))
            RecordStore.Product.SlipSetting13 = ByteParser.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86880)), StringTable2.GetString(53419))))
            RecordStore.Product.SlipSetting14 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86884)), StringTable2.GetString(53371)))
            RecordStore.Product.SlipSetting15 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86888)), StringTable2.GetString(10821)))
            ' This is the same Byte conversion as in the quiet branch. An out-of-range value
            ' throws here too, after slots 01, 02 and 07 to 15 have already been overwritten.
            RecordStore.Product.SlipSetting16 = CByte(WholeNumberRounder.Execute(LeadingNumberParser.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86892)), StringTable2.GetString(54548))))))
            RecordStore.Product.SlipSetting17 = CByte(WholeNumberRounder.Execute(LeadingNumberParser.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86896)), StringTable2.GetString(54569))))))
            RecordStore.Product.SlipSetting18 = CByte(WholeNumberRounder.Execute(LeadingNumberParser.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86900)), StringTable2.GetString(54598))))))
            RecordStore.Product.SlipSetting19 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86904)), StringTable2.GetString(54623)))
            RecordStore.Product.SlipSetting20 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86908)), StringTable2.GetString(54650)))
            ' In this branch the Boolean slots are read after the numeric slots 16 to 18, so an
            ' overflow there leaves every Boolean slot untouched.
            RecordStore.Product.SlipSetting21 = TextToBooleanConverter.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86912)), StringTable2.GetString(54775))))
            RecordStore.Product.SlipSetting22 = TextToBooleanConverter.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86916)), StringTable2.GetString(54814))))
            RecordStore.Product.SlipSetting23 = TextToBooleanConverter.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86920)), StringTable2.GetString(54845))))
            RecordStore.Product.SlipSetting24 = TextToBooleanConverter.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86924)), StringTable2.GetString(54874))))
            RecordStore.Product.SlipSetting25 = TextToBooleanConverter.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86928)), StringTable2.GetString(54905))))
            RecordStore.Product.SlipSetting26 = TextToBooleanConverter.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86932)), StringTable2.GetString(54938))))
            RecordStore.Product.SlipSetting27 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86936)), StringTable2.GetString(54685)))
            RecordStore.Product.SlipSetting28 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86940)), StringTable2.GetString(54714)))
            RecordStore.Product.SlipSetting29 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86944)), StringTable2.GetString(54735)))
            RecordStore.Product.SlipSetting30 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86948)), StringTable2.GetString(54754)))
            RecordStore.Product.SlipSetting31 = TextToBooleanConverter.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86952)), StringTable2.GetString(54975))))
            RecordStore.Product.SlipSetting32 = TextToBooleanConverter.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86956)), StringTable2.GetString(55006))))
            RecordStore.Product.SlipSetting33 = TextToBooleanConverter.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86960)), StringTable2.GetString(55029))))
            RecordStore.Product.SlipSetting34 = TextToBooleanConverter.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86964)), StringTable2.GetString(55050))))
            RecordStore.Product.SlipSetting35 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86968)), StringTable2.GetString(55073)))
            RecordStore.Product.SlipSetting36 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86972)), StringTable2.GetString(55112)))
            RecordStore.Product.SlipSetting37 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86976)), StringTable2.GetString(55143)))
            RecordStore.Product.SlipSetting38 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86980)), StringTable2.GetString(55172)))
            RecordStore.Product.SlipSetting39 = SelfHolder042.InvokeStatic(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86984)), StringTable2.GetString(44043))))
            RecordStore.Product.SlipSetting40 = SelfHolder042.InvokeStatic(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86988)), StringTable2.GetString(44015))))
            RecordStore.Product.SlipSetting41 = SelfHolder042.InvokeStatic(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86992)), StringTable2.GetString(17358))))
            RecordStore.Product.SlipSetting42 = SelfHolder042.InvokeStatic(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(86996)), StringTable2.GetString(17373))))
            RecordStore.Product.SlipSetting43 = SelfHolder042.InvokeStatic(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(87000)), StringTable2.GetString(55203))))
            RecordStore.Product.SlipSetting44 = SelfHolder042.InvokeStatic(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(87004)), StringTable2.GetString(55218))))
            RecordStore.Product.SlipSetting45 = SelfHolder042.InvokeStatic(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(87008)), StringTable2.GetString(55237))))
            ' Slot 46 repeats the Byte path. An overflow here stops the branch before slots 47 to
            ' 51 and 03 to 06 are written.
            RecordStore.Product.SlipSetting46 = CByte(WholeNumberRounder.Execute(LeadingNumberParser.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(87012)), StringTable2.GetString(27538))))))
            RecordStore.Product.SlipSetting47 = SelfHolder042.InvokeStatic(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(87016)), StringTable2.GetString(14220))))
            RecordStore.Product.SlipSetting48 = SelfHolder042.InvokeStatic(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(87020)), StringTable2.GetString(55256))))
            RecordStore.Product.SlipSetting49 = SelfHolder042.InvokeStatic(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(87024)), StringTable2.GetString(55275))))
            ' Slots 03 to 06 are read only now, after slot 49. A failure on any earlier read
            ' leaves them with the values from the previous call, whether that call ran in quiet
            ' mode or not. Unlike quiet mode, slots 01 and 03 come from separate names here, so
            ' they can differ.
            RecordStore.Product.SlipSetting03 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(87028)), StringTable2.GetString(113467)))
            RecordStore.Product.SlipSetting04 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(87032)), StringTable2.GetString(195405)))
            RecordStore.Product.SlipSetting05 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(87036)), StringTable2.GetString(195428)))
            RecordStore.Product.SlipSetting06 = SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(87040)), StringTable2.GetString(195451)))
            ' Slots 50 and 51 are the last reads, with the same names and conversions as in the
            ' quiet branch. When no read fails, both branches end with all fifty-one slots set.
            RecordStore.Product.SlipSetting50 = TextToBooleanConverter.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(87044)), StringTable2.GetString(195359))))
            RecordStore.Product.SlipSetting51 = TextToIntegerConverter.Invoke(SelfHolder134.Invoke(InstanceHolder022.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(dtbStandard), ResourceReader.ReadInt32(87048)), StringTable2.GetString(195386))))
            dtbStandard = DataTableHolder.Value
        End If
        Finally
        ' These calls act on the shared dataset and adapter after the branch has finished or
        ' stopped reading. Any new read from the tables must go above them.
        ObjectDisposer.Invoke(DatabaseModule.DataSet)
        ' Both disposals run on every exit from the Try, whether it ends normally or by an
        ' exception. DatabaseModule.DataSet and DatabaseModule.Adapter still refer to the disposed
        ' objects afterwards, so later code has to create new ones, as this method does before
        ' filling, rather than reuse them.
        ObjectDisposer.Invoke(DatabaseModule.Adapter)
        End Try
    End Sub
End Class
