Imports Support
Imports Support.StringTable2
Imports Support.ResourceReader

Partial Public Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Database Upgrade"
    ''' <summary>
    ''' Two blocks run in sequence. The first reads a stored value from the database. The second
    ''' compares that value and a saved setting to decide whether to run the upgrade steps. Each
    ''' block has its own catch, so a failure in the first does not by itself stop the second.
    ''' </summary>
    Private Sub InitializeBillForm()
        ' Starts at 0 and is set only inside the reader loop. The second block uses it even when
        ' the first block failed partway.
        Dim storedValue As Integer
        ' Assigned once, from SettingsStore in the second block, and then read by two of the three
        ' branch tests: SlotHolder106 and LeadingNumberParser. It is declared at method level next
        ' to storedValue, but nothing in the first block reads or writes it.
        Dim setting As String
        ' This Try covers the connection check, the query, the reader loop and the cleanup in the
        ' inner Finally. Any exception from these, including the CInt conversion of a row's value,
        ' ends the whole first block at its catch. So once one row throws, no later rows are read.
        Try
            ' ConnectionOpener is applied to the connection only when ConnectionStateReader's result matches the
            ' stored constant. Otherwise the connection is used as it stands.
            If CInt(ConnectionStateReader.Invoke(DatabaseModule.Connection)) = ReadInt32(82088) Then
                ' The success path has no matching close. Only this block's catch applies
                ' ConnectionCloser, so after a successful read the connection stays in whatever
                ' state ConnectionOpener or the earlier code left it.
                ConnectionOpener.Invoke(DatabaseModule.Connection)
            End If
            ' Command and reader are held in DatabaseModule's shared fields rather than locals, so
            ' they replace whatever those fields held before.
            DatabaseModule.Command = ConnectionCommandFactory.Invoke(GetString(149265), DatabaseModule.Connection)
            ' The inner Try starts only after this line. If ConnectionCommandFactory throws,
            ' DatabaseModule.Command keeps its earlier object. If this executor throws, Command
            ' holds the new command but Reader keeps its earlier object. In both cases the Finally
            ' below never runs, so neither ReaderCloser nor ObjectDisposer is called.
            DatabaseModule.Reader = CommandReaderExecutor.Invoke(DatabaseModule.Command)
            ' This Try has a Finally but no Catch. The cleanup runs whether the loop ends normally
            ' or throws, and any exception then carries on outward to the block's catch once the
            ' cleanup is done.
            Try
            ' Every row is read, and storedValue is overwritten on each row where ReaderHasRowsChecker is
            ' true, so the last such row wins. If no row qualifies, storedValue keeps its Integer
            ' default of 0 for the comparison in the second block.
            While DataReaderAdvancer.Invoke(DatabaseModule.Reader)
                ' A worked case: three rows whose field gives 4, 7 and 9, where this check passes
                ' only for the first two. The third row is still advanced over but skipped, so
                ' storedValue ends as 7.
                If ReaderHasRowsChecker.Invoke(DatabaseModule.Reader) Then
                    ' The chain ends in CInt, which rounds a fraction to the nearest even integer
                    ' (2.5 gives 2, 3.5 gives 4). It throws if the value cannot be converted or is
                    ' outside the Int32 range. Either throw lands in the catch below, and
                    ' storedValue keeps the value it had before this row.
                    storedValue = CInt(WholeNumberRounder.Execute(LeadingNumberParser.Invoke(SelfHolder134.Invoke(Holder08.Invoke(DatabaseModule.Reader, GetString(149354))))))
                End If
            End While
            Finally
            ' The reader is closed before its command is disposed. If ReaderCloser throws,
            ' ObjectDisposer is skipped. The new exception then replaces any exception already
            ' leaving the loop, so the catch reports the closing failure instead of the original
            ' one.
            ReaderCloser.Invoke(DatabaseModule.Reader)
            ' Neither shared field is reset afterwards. DatabaseModule.Command still refers to the
            ' object just given to ObjectDisposer, and DatabaseModule.Reader to the closed reader,
            ' so other code that shares DatabaseModule sees those objects until it assigns new
            ' ones.
            ObjectDisposer.Invoke(DatabaseModule.Command)
            End Try
        Catch ex As Exception
            ' The message text comes from the exception through ExceptionMessageReader. Buttons and
            ' icon are cast from stored integers; CType to an enum does not range-check, so an
            ' out-of-range value still casts without error.
            MessageBoxShower.Invoke(ExceptionMessageReader.Invoke(ex), GetString(3688), CType(ReadInt32(82092), MessageBoxButtons), CType(ReadInt32(82096), MessageBoxIcon))
            ' Mirrors the check before the query: ConnectionCloser is applied to the connection only
            ' when ConnectionStateReader's result matches this constant.
            If CInt(ConnectionStateReader.Invoke(DatabaseModule.Connection)) = ReadInt32(82100) Then
                ' This runs inside the catch, which has no handler of its own. If
                ' ConnectionStateReader or ConnectionCloser throws here, that exception leaves the
                ' method, and neither ProjectErrorClearer nor the second block runs.
                ConnectionCloser.Invoke(DatabaseModule.Connection)
            End If
            ' If ProjectErrorClearer returns, execution falls through to the second block with storedValue as
            ' it stood when the error occurred.
            ProjectErrorClearer.Execute()
        End Try

        ' This block runs after both outcomes of the first block. A worked case: if the first
        ' block failed before any qualifying row, storedValue is 0 here. The third test then
        ' compares 0 with ReadInt32(82124), while the first two tests on the setting are still
        ' evaluated as well.
        Try
            ' Read once into a local and reused in all three tests below.
            setting = SettingsStore.ReadValue(_productCode, GetString(149375), "")
            ' Any one of three tests sends control into the upgrade branch: the SlotHolder106 test
            ' on the setting, the setting's LeadingNumberParser value against a stored double, or
            ' storedValue from the first block. VB's Or does not short-circuit, so whenever this
            ' line runs, LeadingNumberParser.Invoke(setting) is evaluated even if the first test already
            ' matches.
            If SlotHolder106.Execute(setting, "", ReadInt32(82104) <> 0) = ReadInt32(82108) Or If(LeadingNumberParser.Invoke(setting) = ReadDouble(82112), 1, 0) = ReadInt32(82120) Or If(storedValue = ReadInt32(82124), 1, 0) = ReadInt32(82128) Then
                ' The status form passed here reaches FormCloser only at the end of this branch,
                ' after all steps.
                ModalDialogShower.Invoke(ReportContext.ActiveDocument.StatusForm)

                ' Each step follows one pattern. SlotHolder135 is asked about a pair of strings,
                ' its Boolean result becomes 1 or 0 and is compared with the step's own constant,
                ' and only on a match is SqlText set, passed to InstanceHolder001 and followed by
                ' a FareHolder call. A non-matching check skips only that step. An exception skips
                ' every step after it and the setting write below.
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(149423)), 1, 0) = ReadInt32(82132) Then
                    ' SqlText is a shared field, so after each step it holds that step's text.
                    ' Code that reads it later sees the last value assigned.
                    DatabaseModule.SqlText = GetString(149446)
                    ' InstanceHolder001 receives the text just placed in SqlText. The FareHolder
                    ' string on the next line is passed directly and never stored, so when this
                    ' step ends SqlText holds the step's first string, not the one given to
                    ' FareHolder.
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(149559))
                End If
                ' Each guarded step calls SlotHolder135 afresh, right before the step and after
                ' all earlier steps have finished. Moving a step therefore changes which earlier
                ' InstanceHolder001 and FareHolder calls have already run when its check is made.
                If If(SlotHolder135.Invoke(Me, GetString(149638), GetString(18665)), 1, 0) = ReadInt32(82136) Then
                    DatabaseModule.SqlText = GetString(149659)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(149756))
                End If
                ' This check's second string is also used by the next step, where it is paired
                ' with a different first string. The two checks differ only in their first
                ' argument, and each compares with its own constant.
                If If(SlotHolder135.Invoke(Me, GetString(149833), GetString(85332)), 1, 0) = ReadInt32(82140) Then
                    DatabaseModule.SqlText = GetString(149854)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(149996))
                End If
                ' This step shares its second string with the previous step and its first string
                ' with the following step. Each is still a separate SlotHolder135 call with its
                ' own constant, so any combination of them can run.
                If If(SlotHolder135.Invoke(Me, GetString(150081), GetString(85332)), 1, 0) = ReadInt32(82144) Then
                    DatabaseModule.SqlText = GetString(150106)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(150252))
                End If
                ' This check's second string appears again later, in the long run of checks that
                ' share the opening step's first string. Each occurrence is a separate call
                ' compared with its own constant, so this code does not tie their outcomes
                ' together.
                If If(SlotHolder135.Invoke(Me, GetString(150081), GetString(54938)), 1, 0) = ReadInt32(82148) Then
                    DatabaseModule.SqlText = GetString(150341)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(150499))
                End If
                ' This check's second string is paired again further down with the first string of
                ' the two previous steps. The two checks are decided independently, so both steps,
                ' one of them or neither may run.
                If If(SlotHolder135.Invoke(Me, GetString(149833), GetString(88052)), 1, 0) = ReadInt32(82152) Then
                    DatabaseModule.SqlText = GetString(150600)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(150742))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149833), GetString(113523)), 1, 0) = ReadInt32(82156) Then
                    DatabaseModule.SqlText = GetString(150827)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(150977))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149833), GetString(151070)), 1, 0) = ReadInt32(82160) Then
                    DatabaseModule.SqlText = GetString(151089)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(151225))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149833), GetString(54650)), 1, 0) = ReadInt32(82164) Then
                    DatabaseModule.SqlText = GetString(151306)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(151429))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(150081), GetString(151520)), 1, 0) = ReadInt32(82168) Then
                    DatabaseModule.SqlText = GetString(151535)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(151644))
                End If
                ' This first string is also the first argument of two later checks, one of which
                ' ends with SqlStatementRunner on _database instead of FareHolder on Me.
                If If(SlotHolder135.Invoke(Me, GetString(151719), GetString(114965)), 1, 0) = ReadInt32(82172) Then
                    DatabaseModule.SqlText = GetString(151752)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(151867))
                End If
                ' From here a long run of checks uses the opening step's first string and varies
                ' only the second one. This code does not make any of these steps depend on
                ' another's result; each runs only when its own comparison matches.
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(53771)), 1, 0) = ReadInt32(82176) Then
                    DatabaseModule.SqlText = GetString(151948)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(152061))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(53974)), 1, 0) = ReadInt32(82180) Then
                    DatabaseModule.SqlText = GetString(152150)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(152292))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(54163)), 1, 0) = ReadInt32(82184) Then
                    DatabaseModule.SqlText = GetString(152377)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(152517))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(54453)), 1, 0) = ReadInt32(82188) Then
                    DatabaseModule.SqlText = GetString(152600)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(152715))
                End If
                ' Uses TableExistenceChecker with a single string, unlike the paired SlotHolder135 checks
                ' around it.
                If If(TableExistenceChecker.Invoke(Me, GetString(152796)), 1, 0) = ReadInt32(82192) Then
                    ' InvoiceBillTableCreator takes no text, so through this call SqlText still
                    ' holds the string from the last guarded step that ran.
                    InvoiceBillTableCreator.Invoke(Me)
                End If
                ' The sheet form is passed to ModalDialogShower only after InvBillDetailTableCreator runs.
                ' PendingEventsProcessor follows it here, just as it follows the finish form at the end of
                ' the branch.
                If If(TableExistenceChecker.Invoke(Me, GetString(152817)), 1, 0) = ReadInt32(82196) Then
                    ' The creator, the sheet form and PendingEventsProcessor all sit inside the
                    ' same If. When this check does not match, none of the three runs.
                    InvBillDetailTableCreator.Invoke(Me)
                    ModalDialogShower.Invoke(ReportContext.ActiveDocument.SheetForm)
                    PendingEventsProcessor.Execute()
                End If
                ' This is the first paired check whose first string is the single string given to
                ' TableExistenceChecker for the InvoiceBillTableCreator step. It sits after that
                ' call, as do the later checks with the same first string, so whenever both run,
                ' the creator has already finished.
                If If(SlotHolder135.Invoke(Me, GetString(152796), GetString(87936)), 1, 0) = ReadInt32(82200) Then
                    DatabaseModule.SqlText = GetString(152850)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(152965))
                End If
                ' This first string appears only in this check. Its second string comes back twice
                ' later, each time with a different first string.
                If If(SlotHolder135.Invoke(Me, GetString(153046), GetString(53558)), 1, 0) = ReadInt32(82204) Then
                    DatabaseModule.SqlText = GetString(153069)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(153203))
                End If
                ' This step and the next are the only guarded steps with two FareHolder calls.
                ' Because the second text also goes through SqlText, SqlText ends the step holding
                ' that second string, not the one given to InstanceHolder001.
                If If(SlotHolder135.Invoke(Me, GetString(149833), GetString(113490)), 1, 0) = ReadInt32(82208) Then
                    DatabaseModule.SqlText = GetString(153282)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(153432))
                    ' The second string goes through SqlText to FareHolder without
                    ' InstanceHolder001, so this step makes two FareHolder calls.
                    DatabaseModule.SqlText = GetString(153527)
                    FareHolder.Invoke(Me, DatabaseModule.SqlText)
                End If
                ' The four calls match the step before, with this step's own pair and strings. If
                ' InstanceHolder001 throws, neither FareHolder call runs.
                If If(SlotHolder135.Invoke(Me, GetString(149833), GetString(153642)), 1, 0) = ReadInt32(82212) Then
                    DatabaseModule.SqlText = GetString(153675)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(153825))
                    DatabaseModule.SqlText = GetString(153920)
                    FareHolder.Invoke(Me, DatabaseModule.SqlText)
                End If
                ' These three run on every pass through the upgrade branch, with no SlotHolder135
                ' check before them.
                DatabaseModule.SqlText = GetString(154035)
                ' Nothing can skip these three. If any of them throws, the branch ends before
                ' every step below and before the setting write. Each assignment replaces SqlText,
                ' so after the group it holds the third string.
                FareHolder.Invoke(Me, DatabaseModule.SqlText)
                DatabaseModule.SqlText = GetString(154152)
                FareHolder.Invoke(Me, DatabaseModule.SqlText)
                DatabaseModule.SqlText = GetString(154273)
                FareHolder.Invoke(Me, DatabaseModule.SqlText)
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(54548)), 1, 0) = ReadInt32(82216) Then
                    DatabaseModule.SqlText = GetString(154392)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(154501))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(54569)), 1, 0) = ReadInt32(82220) Then
                    DatabaseModule.SqlText = GetString(154576)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(154693))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(54598)), 1, 0) = ReadInt32(82224) Then
                    DatabaseModule.SqlText = GetString(154776)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(154889))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(54623)), 1, 0) = ReadInt32(82228) Then
                    DatabaseModule.SqlText = GetString(154968)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(155083))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(54650)), 1, 0) = ReadInt32(82232) Then
                    DatabaseModule.SqlText = GetString(155215)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(155338))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(54775)), 1, 0) = ReadInt32(82236) Then
                    DatabaseModule.SqlText = GetString(155443)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(155599))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(54814)), 1, 0) = ReadInt32(82240) Then
                    DatabaseModule.SqlText = GetString(155700)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(155848))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(54845)), 1, 0) = ReadInt32(82244) Then
                    DatabaseModule.SqlText = GetString(155941)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(156087))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(54874)), 1, 0) = ReadInt32(82248) Then
                    DatabaseModule.SqlText = GetString(156178)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(156326))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(54905)), 1, 0) = ReadInt32(82252) Then
                    DatabaseModule.SqlText = GetString(156419)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(156569))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(54938)), 1, 0) = ReadInt32(82256) Then
                    DatabaseModule.SqlText = GetString(156664)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(156818))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(54685)), 1, 0) = ReadInt32(82260) Then
                    DatabaseModule.SqlText = GetString(156917)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(157036))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(54714)), 1, 0) = ReadInt32(82264) Then
                    DatabaseModule.SqlText = GetString(157121)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(157232))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(54735)), 1, 0) = ReadInt32(82268) Then
                    DatabaseModule.SqlText = GetString(157309)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(157418))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(54754)), 1, 0) = ReadInt32(82272) Then
                    DatabaseModule.SqlText = GetString(157493)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(157604))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(54975)), 1, 0) = ReadInt32(82276) Then
                    DatabaseModule.SqlText = GetString(157681)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(157829))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(55006)), 1, 0) = ReadInt32(82280) Then
                    DatabaseModule.SqlText = GetString(157922)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(158062))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(55029)), 1, 0) = ReadInt32(82284) Then
                    DatabaseModule.SqlText = GetString(158147)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(158285))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(55050)), 1, 0) = ReadInt32(82288) Then
                    DatabaseModule.SqlText = GetString(158368)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(158508))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(55073)), 1, 0) = ReadInt32(82292) Then
                    DatabaseModule.SqlText = GetString(158593)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(158723))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(55112)), 1, 0) = ReadInt32(82296) Then
                    DatabaseModule.SqlText = GetString(158818)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(158939))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(55143)), 1, 0) = ReadInt32(82300) Then
                    DatabaseModule.SqlText = GetString(159026)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(159145))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(55172)), 1, 0) = ReadInt32(82304) Then
                    DatabaseModule.SqlText = GetString(159230)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(159351))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(159438)), 1, 0) = ReadInt32(82308) Then
                    DatabaseModule.SqlText = GetString(159445)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(159542))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(68346)), 1, 0) = ReadInt32(82312) Then
                    DatabaseModule.SqlText = GetString(159605)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(159706))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(55203)), 1, 0) = ReadInt32(82316) Then
                    DatabaseModule.SqlText = GetString(159773)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(159878))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(17358)), 1, 0) = ReadInt32(82320) Then
                    DatabaseModule.SqlText = GetString(159949)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(160052))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(17373)), 1, 0) = ReadInt32(82324) Then
                    DatabaseModule.SqlText = GetString(160123)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(160232))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(55218)), 1, 0) = ReadInt32(82328) Then
                    DatabaseModule.SqlText = GetString(160309)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(160408))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(55237)), 1, 0) = ReadInt32(82332) Then
                    DatabaseModule.SqlText = GetString(160483)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(160582))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(27538)), 1, 0) = ReadInt32(82336) Then
                    DatabaseModule.SqlText = GetString(160657)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(160768))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(160845)), 1, 0) = ReadInt32(82340) Then
                    DatabaseModule.SqlText = GetString(160868)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(160979))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(19067)), 1, 0) = ReadInt32(82344) Then
                    DatabaseModule.SqlText = GetString(161056)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(161163))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(19088)), 1, 0) = ReadInt32(82348) Then
                    DatabaseModule.SqlText = GetString(161248)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(161384))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(19107)), 1, 0) = ReadInt32(82352) Then
                    DatabaseModule.SqlText = GetString(161463)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(161597))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(19124)), 1, 0) = ReadInt32(82356) Then
                    DatabaseModule.SqlText = GetString(161674)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(161783))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(55256)), 1, 0) = ReadInt32(82360) Then
                    DatabaseModule.SqlText = GetString(161858)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(161967))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(162233)), 1, 0) = ReadInt32(82364) Then
                    DatabaseModule.SqlText = GetString(162262)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(162408))
                End If
                ' This second string is paired with three different first strings across the
                ' branch: here with the third step's first string, next with the opening step's,
                ' and later with another. Each check is decided separately.
                If If(SlotHolder135.Invoke(Me, GetString(149833), GetString(55275)), 1, 0) = ReadInt32(82368) Then
                    DatabaseModule.SqlText = GetString(162499)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(162608))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(55275)), 1, 0) = ReadInt32(82372) Then
                    DatabaseModule.SqlText = GetString(162683)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(162792))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(53558)), 1, 0) = ReadInt32(82376) Then
                    DatabaseModule.SqlText = GetString(162867)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(162999))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(20197)), 1, 0) = ReadInt32(82380) Then
                    DatabaseModule.SqlText = GetString(163076)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(163218))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(54246)), 1, 0) = ReadInt32(82384) Then
                    DatabaseModule.SqlText = GetString(163305)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(163451))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(54275)), 1, 0) = ReadInt32(82388) Then
                    DatabaseModule.SqlText = GetString(163542)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(163684))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(19145)), 1, 0) = ReadInt32(82392) Then
                    DatabaseModule.SqlText = GetString(163771)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(163907))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(54300)), 1, 0) = ReadInt32(82396) Then
                    DatabaseModule.SqlText = GetString(163988)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(164142))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149833), GetString(164241)), 1, 0) = ReadInt32(82400) Then
                    DatabaseModule.SqlText = GetString(164262)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(164363))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149833), GetString(20197)), 1, 0) = ReadInt32(82404) Then
                    DatabaseModule.SqlText = GetString(164442)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(164553))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149833), GetString(20147)), 1, 0) = ReadInt32(82408) Then
                    DatabaseModule.SqlText = GetString(164638)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(164747))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149833), GetString(164830)), 1, 0) = ReadInt32(82412) Then
                    DatabaseModule.SqlText = GetString(164845)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(164940))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(150081), GetString(165013)), 1, 0) = ReadInt32(82416) Then
                    DatabaseModule.SqlText = GetString(165038)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(165147))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(150081), GetString(54246)), 1, 0) = ReadInt32(82420) Then
                    DatabaseModule.SqlText = GetString(165234)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(165353))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(150081), GetString(54136)), 1, 0) = ReadInt32(82424) Then
                    DatabaseModule.SqlText = GetString(165446)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(165563))
                End If
                ' This is another check that uses the string given to TableExistenceChecker for
                ' the InvoiceBillTableCreator step. It is placed well after that creator call.
                If If(SlotHolder135.Invoke(Me, GetString(152796), GetString(165654)), 1, 0) = ReadInt32(82428) Then
                    DatabaseModule.SqlText = GetString(165675)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(165776))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(152796), GetString(54275)), 1, 0) = ReadInt32(82432) Then
                    DatabaseModule.SqlText = GetString(165855)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(165966))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(152796), GetString(54163)), 1, 0) = ReadInt32(82436) Then
                    DatabaseModule.SqlText = GetString(166051)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(166160))
                End If
                ' The checks that use this first string start here. Apart from this short group,
                ' it appears again only in the last guarded step before the setting write.
                If If(SlotHolder135.Invoke(Me, GetString(166243), GetString(166266)), 1, 0) = ReadInt32(82440) Then
                    DatabaseModule.SqlText = GetString(166289)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(166394))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(166243), GetString(166477)), 1, 0) = ReadInt32(82444) Then
                    DatabaseModule.SqlText = GetString(166504)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(166619))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(166243), GetString(166708)), 1, 0) = ReadInt32(82448) Then
                    DatabaseModule.SqlText = GetString(166733)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(166846))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149833), GetString(113629)), 1, 0) = ReadInt32(82452) Then
                    DatabaseModule.SqlText = GetString(166933)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(167056))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(55294)), 1, 0) = ReadInt32(82456) Then
                    DatabaseModule.SqlText = GetString(167149)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(167264))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(150081), GetString(88052)), 1, 0) = ReadInt32(82460) Then
                    DatabaseModule.SqlText = GetString(167349)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(167495))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149833), GetString(113664)), 1, 0) = ReadInt32(82464) Then
                    DatabaseModule.SqlText = GetString(167584)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(167722))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149833), GetString(113685)), 1, 0) = ReadInt32(82468) Then
                    DatabaseModule.SqlText = GetString(167803)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(167910))
                End If
                ' Like the unconditional group earlier, these two run on every upgrade pass
                ' without a check.
                DatabaseModule.SqlText = GetString(167985)
                ' As with the earlier unconditional group, a throw here ends the branch and skips
                ' every later step and the setting write. Afterwards SqlText holds the second of
                ' these two strings until the next step assigns it.
                FareHolder.Invoke(Me, DatabaseModule.SqlText)
                DatabaseModule.SqlText = GetString(168088)
                FareHolder.Invoke(Me, DatabaseModule.SqlText)
                If If(SlotHolder135.Invoke(Me, GetString(150081), GetString(168195)), 1, 0) = ReadInt32(82472) Then
                    DatabaseModule.SqlText = GetString(168234)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(168366))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(55321)), 1, 0) = ReadInt32(82476) Then
                    DatabaseModule.SqlText = GetString(168467)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(168582))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(55348)), 1, 0) = ReadInt32(82480) Then
                    DatabaseModule.SqlText = GetString(168667)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(168776))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(55369)), 1, 0) = ReadInt32(82484) Then
                    DatabaseModule.SqlText = GetString(168851)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(168964))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(55394)), 1, 0) = ReadInt32(82488) Then
                    DatabaseModule.SqlText = GetString(169043)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(169152))
                End If
                ' This second string is shared with the next two checks, each with a different
                ' first string. The third of them uses the string given to the
                ' TableExistenceChecker check that runs InvBillDetailTableCreator, and it sits
                ' after that call.
                If If(SlotHolder135.Invoke(Me, GetString(151719), GetString(114978)), 1, 0) = ReadInt32(82492) Then
                    DatabaseModule.SqlText = GetString(169227)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(169332))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(169413), GetString(114978)), 1, 0) = ReadInt32(82496) Then
                    DatabaseModule.SqlText = GetString(169450)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(169559))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(152817), GetString(114978)), 1, 0) = ReadInt32(82500) Then
                    DatabaseModule.SqlText = GetString(169644)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(169749))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(55438)), 1, 0) = ReadInt32(82504) Then
                    DatabaseModule.SqlText = GetString(169830)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(169939))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(55459)), 1, 0) = ReadInt32(82508) Then
                    DatabaseModule.SqlText = GetString(170014)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(170152))
                End If
                ' This step and the next share a second string and differ only in their first
                ' string. The same pairing appears for another second string a few steps below,
                ' and again for the two steps that end with SqlStatementRunner.
                If If(SlotHolder135.Invoke(Me, GetString(149833), GetString(113556)), 1, 0) = ReadInt32(82512) Then
                    DatabaseModule.SqlText = GetString(170233)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(170371))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(150081), GetString(113556)), 1, 0) = ReadInt32(82516) Then
                    DatabaseModule.SqlText = GetString(170452)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(170594))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(150081), GetString(170679)), 1, 0) = ReadInt32(82520) Then
                    DatabaseModule.SqlText = GetString(170698)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(170838))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(150081), GetString(170921)), 1, 0) = ReadInt32(82524) Then
                    DatabaseModule.SqlText = GetString(170948)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(171096))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(152796), GetString(88077)), 1, 0) = ReadInt32(82528) Then
                    DatabaseModule.SqlText = GetString(171187)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(171333))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(152796), GetString(88106)), 1, 0) = ReadInt32(82532) Then
                    DatabaseModule.SqlText = GetString(171422)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(171566))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(171653)), 1, 0) = ReadInt32(82536) Then
                    DatabaseModule.SqlText = GetString(171680)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(171824))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(171911)), 1, 0) = ReadInt32(82540) Then
                    DatabaseModule.SqlText = GetString(171938)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(172082))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149833), GetString(113596)), 1, 0) = ReadInt32(82544) Then
                    DatabaseModule.SqlText = GetString(172169)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(172319))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(150081), GetString(113596)), 1, 0) = ReadInt32(82548) Then
                    DatabaseModule.SqlText = GetString(172412)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(172566))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(150081), GetString(55275)), 1, 0) = ReadInt32(82552) Then
                    DatabaseModule.SqlText = GetString(172663)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(172776))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(172855)), 1, 0) = ReadInt32(82556) Then
                    DatabaseModule.SqlText = GetString(172880)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(172995))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(173076)), 1, 0) = ReadInt32(82560) Then
                    DatabaseModule.SqlText = GetString(173099)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(173212))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(173291)), 1, 0) = ReadInt32(82564) Then
                    DatabaseModule.SqlText = GetString(173310)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(173419))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(173494)), 1, 0) = ReadInt32(82568) Then
                    DatabaseModule.SqlText = GetString(173515)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(173626))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(149833), GetString(113704)), 1, 0) = ReadInt32(82572) Then
                    DatabaseModule.SqlText = GetString(173703)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(173833))
                End If
                ' This step ends with SqlStatementRunner on _database instead of FareHolder on Me, so its
                ' second text goes to a different target.
                If If(SlotHolder135.Invoke(Me, GetString(151719), GetString(27700)), 1, 0) = ReadInt32(82576) Then
                    ' Both texts in this step pass through SqlText, so once the step finishes
                    ' SqlText holds the string given to SqlStatementRunner.
                    DatabaseModule.SqlText = GetString(173908)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    DatabaseModule.SqlText = GetString(174019)
                    ' This method never assigns _database; it only reads the field here and passes
                    ' it as the target.
                    SqlStatementRunner.Invoke(_database, DatabaseModule.SqlText)
                End If
                ' This check shares its second string with the step just before the first
                ' SqlStatementRunner step, but like most steps it ends with FareHolder on Me.
                If If(SlotHolder135.Invoke(Me, GetString(150081), GetString(113704)), 1, 0) = ReadInt32(82580) Then
                    DatabaseModule.SqlText = GetString(174195)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(174329))
                End If
                ' Same shape as the SqlStatementRunner step above: InstanceHolder001 on Me, then
                ' SqlStatementRunner on _database.
                If If(SlotHolder135.Invoke(Me, GetString(169413), GetString(27700)), 1, 0) = ReadInt32(82584) Then
                    DatabaseModule.SqlText = GetString(174408)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    DatabaseModule.SqlText = GetString(174523)
                    SqlStatementRunner.Invoke(_database, DatabaseModule.SqlText)
                End If
                ' The checks with this first string start here and form the last group before the
                ' setting write. The second string in this check is also paired with two other
                ' first strings earlier in the branch.
                If If(SlotHolder135.Invoke(Me, GetString(174711), GetString(53558)), 1, 0) = ReadInt32(82588) Then
                    DatabaseModule.SqlText = GetString(174734)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(174868))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(174711), GetString(174947)), 1, 0) = ReadInt32(82592) Then
                    DatabaseModule.SqlText = GetString(174976)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(175097))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(174711), GetString(68357)), 1, 0) = ReadInt32(82596) Then
                    DatabaseModule.SqlText = GetString(175184)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(175289))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(174711), GetString(65034)), 1, 0) = ReadInt32(82600) Then
                    DatabaseModule.SqlText = GetString(175360)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(175469))
                End If
                If If(SlotHolder135.Invoke(Me, GetString(174711), GetString(123065)), 1, 0) = ReadInt32(82604) Then
                    DatabaseModule.SqlText = GetString(175544)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(175674))
                End If
                ' This is the last guarded step before the setting write. A throw here is the
                ' latest point at which an exception still leaves the setting unwritten.
                If If(SlotHolder135.Invoke(Me, GetString(166243), GetString(55438)), 1, 0) = ReadInt32(82608) Then
                    DatabaseModule.SqlText = GetString(175749)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(175860))
                End If
                ' The setting is written only after every step above has finished without an
                ' exception. If any step throws, control jumps to the catch and the stored setting
                ' is not updated. A step that must finish before the setting is written has to
                ' stay above this line.
                SettingsStore.WriteValue(_productCode, GetString(149375), GetString(175937))
                ' FareHolder gets the same string in both arms, so it runs whether or not the
                ' check matches; only the InstanceHolder001 call depends on the check. The setting
                ' is already written at this point, so a throw from here on leaves the new value
                ' stored.
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(149354)), 1, 0) = ReadInt32(82612) Then
                    ' This check pairs the opening step's first string with the string the first
                    ' block passed to Holder08 for each row. A worked case: if ReadInt32(82612) is
                    ' 1, this arm runs when SlotHolder135 returns True; if it is 0, when it
                    ' returns False. Because If yields only 1 or 0, any other constant means only
                    ' the Else arm ever runs.
                    DatabaseModule.SqlText = GetString(175944)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(176051))
                Else
                    ' This is the same FareHolder call as in the matched arm, so the Else arm only
                    ' skips the SqlText assignment and InstanceHolder001. When this arm runs,
                    ' SqlText keeps the text from the last step that set it.
                    FareHolder.Invoke(Me, GetString(176051))
                End If
                ' The status form given to ModalDialogShower at the top of the branch is closed before
                ' the finish form is shown.
                FormCloser.Invoke(ReportContext.ActiveDocument.StatusForm)
                ' This line is reached only when every call above returned normally. The catch
                ' does not call FormCloser, so if any step throws, the status form stays as
                ' ModalDialogShower left it.
                ModalDialogShower.Invoke(ReportContext.ActiveDocument.FinishForm)
                ' This call follows the finish form, just as one followed the sheet form earlier.
                ' Each modal display in this branch is followed by PendingEventsProcessor, except
                ' the status form shown at the top.
                PendingEventsProcessor.Execute()
            Else
                ' When none of the three tests matches, no step runs and no form is shown. The
                ' same key and value as in the upgrade branch are written first, so both paths
                ' store the same setting before their final check.
                SettingsStore.WriteValue(_productCode, GetString(149375), GetString(175937))
                ' Same as the last step of the upgrade branch, compared against its own constant.
                If If(SlotHolder135.Invoke(Me, GetString(149402), GetString(149354)), 1, 0) = ReadInt32(82616) Then
                    ' If InstanceHolder001 throws here, the setting written just above stays
                    ' stored even though this step did not finish, and the catch then reports the
                    ' error.
                    DatabaseModule.SqlText = GetString(175944)
                    InstanceHolder001.Invoke(Me, DatabaseModule.SqlText)
                    FareHolder.Invoke(Me, GetString(176051))
                Else
                    FareHolder.Invoke(Me, GetString(176051))
                End If
            End If
        Catch ex As Exception
            ' The message text comes from ErrObjectGetter through ErrorDescriptionReader, whereas the first
            ' catch builds it from the caught exception.
            MessageBoxShower.Invoke(ErrorDescriptionReader.Invoke(ErrObjectGetter.Execute()), GetString(3688), CType(ReadInt32(82620), MessageBoxButtons), CType(ReadInt32(82624), MessageBoxIcon))
            ' Both error paths end with ProjectErrorClearer.Execute.
            ProjectErrorClearer.Execute()
        End Try
    End Sub
#End Region

End Class
