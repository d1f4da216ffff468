Imports BelriRia
Imports System.Data.OleDb

Namespace Global.Support
Module DatabaseModule
    ''' <summary>
    ''' Shared by every caller in the process. OpenConnection and ReopenConnection replace it, and
    ''' LoadSettings and GetRecordText read it without checking for Nothing. One of the two open
    ''' functions therefore has to run before either reader.
    ''' </summary>
    Public Connection As OleDbConnection
    Public Command As OleDbCommand
    ''' <summary>
    ''' LoadSettings assigns a new DataSet on each call and disposes it once a load completes. After
    ''' a successful load the field still points at that disposed set.
    ''' </summary>
    Public DataSet As DataSet
    Public Reader As OleDbDataReader
    ''' <summary>
    ''' Set by LoadSettings to a new adapter per call, and disposed together with DataSet at the end
    ''' of a completed load.
    ''' </summary>
    Public Adapter As OleDbDataAdapter
    Public Table As DataTable

    ''' <summary>
    ''' LoadSettings leaves the settings query text in here after it returns, so any other code
    ''' reading SqlText afterwards sees that query.
    ''' </summary>
    Public SqlText As String

    Public LongValue As Long

    Public IsDataLoaded As Boolean
    Public IsCheckPassed As Boolean
    Public IsReaderOpen As Boolean
    Public IsUpdating As Boolean
    Public IsRowChanged As Boolean
    Public IsSaved As Boolean
    Public IsLocked As Boolean
    Public IsExported As Boolean
    Public IsFiltered As Boolean
    Public IsEnabledState As Boolean

    Public DataSource As String
    Public UserName As String
    Public Caption As String
    Public Items As String()
    ''' <summary>The item ids the packed-items view has listed, cleared when it rebuilds.</summary>
    Public ItemIDs As String

    Public StartTime As DateTime
    Public EndTime As DateTime

    Public IsInitialized As Boolean
    Public IsRunning As Boolean
    Public IsCanceled As Boolean

    ''' <summary>
    ''' These module fields are set once, on first use of the module, from the startup folder.
    ''' </summary>
    Public LabelText As String = StringDateHelpers.NormalizeText(Application.StartupPath)
    ''' <summary>
    ''' The startup path is normalized again here rather than reusing LabelText. Both fields
    ''' therefore start with the same normalized path text, and this one has a stored suffix
    ''' appended.
    ''' </summary>
    Public MessageText As String = StringDateHelpers.NormalizeText(Application.StartupPath) & StringTable2.GetString(283527)

    ''' <summary>
    ''' Builds a connection from the stored prefix and the given path and stores it in Connection,
    ''' replacing any earlier one. It is not opened here.
    ''' </summary>
    Public Function OpenConnection(ByVal DB_Path As String) As OleDbConnection
        ' Any failure inside this block, including the constructor rejecting a badly formed
        ' connection string, goes to the Catch. That Catch ends the process instead of returning.
        Try
            ' The connection string is two stored pieces followed by DB_Path appended unchanged.
            ' The path is not quoted or checked, so its text becomes part of the string exactly as
            ' given.
            Dim conStr As String = StringTable2.GetString(280225)
            conStr = conStr & StringTable2.GetString(280298) & DB_Path

            ' The previous connection is disposed before it is replaced. Any caller still holding
            ' the object returned by an earlier call now holds a disposed connection.
            If Connection IsNot Nothing Then Connection.Dispose()
            Connection = New OleDbConnection(conStr)
            Connection.ConnectionString = conStr

            ' The returned object is the same one stored in Connection. Closing or disposing it
            ' through the caller's reference also affects LoadSettings and GetRecordText.
            Return Connection

        Catch ex As Exception
            ' End stops the whole process after the message, so nothing after a failed
            ' OpenConnection runs.
            MessageBox.Show(StringTable2.GetString(31870) & ex.Message, StringTable2.GetString(3688), CType(ResourceReader.ReadInt32(144196), MessageBoxButtons), CType(ResourceReader.ReadInt32(144200), MessageBoxIcon))

            End
        End Try
    End Function

    ''' <summary>
    ''' Same build as OpenConnection, but it opens the connection when its state matches the stored
    ''' value. Failure is reported by returning Nothing, and the process keeps running.
    ''' </summary>
    Public Function ReopenConnection(ByVal DB_Path As String) As OleDbConnection

        ' Unlike OpenConnection, errors are handled here by reporting and returning. Building the
        ' string, constructing the connection and opening it all fall under this one Try.
        Try

            Dim conStr As String = StringTable2.GetString(280225)
            conStr = conStr & StringTable2.GetString(280298) & DB_Path
            ' Connection is replaced before Open. After a failed Open it holds the new unopened
            ' connection while the caller gets Nothing.
            If Connection IsNot Nothing Then Connection.Dispose()
            Connection = New OleDbConnection(conStr)
            ' A new connection's state is set at construction. If it does not match the stored
            ' value, the connection is returned unopened, and LoadSettings and GetRecordText then
            ' make their own state checks before using it.
            If CInt(Connection.State) = ResourceReader.ReadInt32(144204) Then
                Connection.Open()
            End If

            Return Connection
        Catch ex As Exception
            ' Only the exception text is shown, with default buttons and no caption.
            ' MessageBox.Show is modal, so the beep sounds after the user dismisses the box.
            MessageBox.Show(ex.Message)
            Beep()
            ' Callers must test the result for Nothing. The module's Connection field is not
            ' Nothing at this point if construction succeeded, so the two can disagree.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Fills RecordStore.Product from the settings query, taking either the quiet-mode values or
    ''' the row values.
    ''' </summary>
    Public Sub LoadSettings()
        ' Only one of the two tables is read per call, chosen by the quiet-mode flag. Each local
        ' is set to Nothing at the end of its own branch.
        Dim firstTable As DataTable
        Dim secondTable As DataTable

        ' Connection must already be set by OpenConnection or ReopenConnection. This check runs
        ' before the Try, so a missing connection raises to the caller and no message box is
        ' shown.
        If CInt(Connection.State) = ResourceReader.ReadInt32(144208) Then
            ' The connection is not closed at the end of the load, and GetRecordText uses it as it
            ' finds it.
            Connection.Open()
        End If

        ' The query text comes from the string table and takes no parameters, so each call reads
        ' the same settings source.
        SqlText = StringTable2.GetString(280327)

        Try
            ' If Connection is still closed here, Fill opens it for the fill and restores the
            ' closed state afterwards. If it was opened above, it stays open after the load.
            Adapter = New OleDbDataAdapter(SqlText, Connection)
            DataSet = New DataSet
            ' Fill puts each result set into its own table, numbered from zero. The stored table
            ' index then picks which one the branch reads.
            Adapter.Fill(DataSet)

            ' Both branches read the one filled result set. Only the table and row indexes come
            ' from separate stored values.
            If AppFlags.IsQuietMode Then
                ' In quiet mode the first two settings come from the string table, not from the
                ' row. Every other setting reads the same column in both branches, so a column
                ' change has to be made in both.
                RecordStore.Product.Setting01 = StringTable2.GetString(195104)
                RecordStore.Product.Setting02 = StringTable2.GetString(195147)
                ' Every setting reads its own stored row index, so settings may come from
                ' different rows. A row index past the end of the table throws, and the Catch
                ' below reports it with earlier settings already assigned.
                firstTable = DataSet.Tables(ResourceReader.ReadInt32(144212))
                RecordStore.Product.Setting03 = firstTable.Rows(ResourceReader.ReadInt32(144216)).Item(StringTable2.GetString(53461)).ToString()
                RecordStore.Product.Setting04 = firstTable.Rows(ResourceReader.ReadInt32(144220)).Item(StringTable2.GetString(53476)).ToString()
                RecordStore.Product.Setting05 = firstTable.Rows(ResourceReader.ReadInt32(144224)).Item(StringTable2.GetString(53512)).ToString()
                RecordStore.Product.Setting06 = firstTable.Rows(ResourceReader.ReadInt32(144228)).Item(StringTable2.GetString(53573)).ToString()
                RecordStore.Product.Setting07 = firstTable.Rows(ResourceReader.ReadInt32(144232)).Item(StringTable2.GetString(53590)).ToString()
                RecordStore.Product.Setting08 = firstTable.Rows(ResourceReader.ReadInt32(144236)).Item(StringTable2.GetString(53609)).ToString()
                ' CInt on column text parses it using the current culture and rounds half to even,
                ' so "2.5" gives 2 and "3.5" gives 4. Text that is not a number throws.
                RecordStore.Product.Setting09 = CInt(firstTable.Rows(ResourceReader.ReadInt32(144240)).Item(StringTable2.GetString(53419)).ToString())
                RecordStore.Product.Setting10 = firstTable.Rows(ResourceReader.ReadInt32(144244)).Item(StringTable2.GetString(53371)).ToString()
                RecordStore.Product.Setting11 = firstTable.Rows(ResourceReader.ReadInt32(144248)).Item(StringTable2.GetString(10821)).ToString()
                ' CDbl, CInt and CBool on the column text throw on empty text, and a null column
                ' gives empty text through ToString. One such column stops the load at that point,
                ' with earlier settings already replaced and later ones unchanged.
                RecordStore.Product.Setting12 = CDbl(firstTable.Rows(ResourceReader.ReadInt32(144252)).Item(StringTable2.GetString(53558)).ToString())
                ' Val reads only the leading number and gives 0 for empty or non-numeric text, so
                ' these byte settings never fail on bad text. CByte rounds half to even (2.5
                ' becomes 2, 3.6 becomes 4) and throws above 255 or below 0.
                RecordStore.Product.Setting13 = CByte(Val(firstTable.Rows(ResourceReader.ReadInt32(144256)).Item(StringTable2.GetString(54548)).ToString()))
                RecordStore.Product.Setting14 = CByte(Val(firstTable.Rows(ResourceReader.ReadInt32(144260)).Item(StringTable2.GetString(54569)).ToString()))
                RecordStore.Product.Setting15 = CByte(Val(firstTable.Rows(ResourceReader.ReadInt32(144264)).Item(StringTable2.GetString(54598)).ToString()))
                RecordStore.Product.Setting16 = firstTable.Rows(ResourceReader.ReadInt32(144268)).Item(StringTable2.GetString(54623)).ToString()
                RecordStore.Product.Setting17 = firstTable.Rows(ResourceReader.ReadInt32(144272)).Item(StringTable2.GetString(54650)).ToString()
                RecordStore.Product.Setting18 = CDbl(firstTable.Rows(ResourceReader.ReadInt32(144276)).Item(StringTable2.GetString(54775)).ToString())
                RecordStore.Product.Setting19 = CDbl(firstTable.Rows(ResourceReader.ReadInt32(144280)).Item(StringTable2.GetString(54814)).ToString())
                RecordStore.Product.Setting20 = CDbl(firstTable.Rows(ResourceReader.ReadInt32(144284)).Item(StringTable2.GetString(54845)).ToString())
                RecordStore.Product.Setting21 = CDbl(firstTable.Rows(ResourceReader.ReadInt32(144288)).Item(StringTable2.GetString(54874)).ToString())
                RecordStore.Product.Setting22 = CDbl(firstTable.Rows(ResourceReader.ReadInt32(144292)).Item(StringTable2.GetString(54905)).ToString())
                RecordStore.Product.Setting23 = CDbl(firstTable.Rows(ResourceReader.ReadInt32(144296)).Item(StringTable2.GetString(54938)).ToString())
                RecordStore.Product.Setting24 = firstTable.Rows(ResourceReader.ReadInt32(144300)).Item(StringTable2.GetString(54685)).ToString()
                RecordStore.Product.Setting25 = firstTable.Rows(ResourceReader.ReadInt32(144304)).Item(StringTable2.GetString(54714)).ToString()
                RecordStore.Product.Setting26 = firstTable.Rows(ResourceReader.ReadInt32(144308)).Item(StringTable2.GetString(54735)).ToString()
                RecordStore.Product.Setting27 = firstTable.Rows(ResourceReader.ReadInt32(144312)).Item(StringTable2.GetString(54754)).ToString()
                RecordStore.Product.Setting28 = CDbl(firstTable.Rows(ResourceReader.ReadInt32(144316)).Item(StringTable2.GetString(54975)).ToString())
                RecordStore.Product.Setting29 = CDbl(firstTable.Rows(ResourceReader.ReadInt32(144320)).Item(StringTable2.GetString(55006)).ToString())
                RecordStore.Product.Setting30 = CDbl(firstTable.Rows(ResourceReader.ReadInt32(144324)).Item(StringTable2.GetString(55029)).ToString())
                RecordStore.Product.Setting31 = CDbl(firstTable.Rows(ResourceReader.ReadInt32(144328)).Item(StringTable2.GetString(55050)).ToString())
                RecordStore.Product.Setting32 = firstTable.Rows(ResourceReader.ReadInt32(144332)).Item(StringTable2.GetString(55073)).ToString()
                RecordStore.Product.Setting33 = firstTable.Rows(ResourceReader.ReadInt32(144336)).Item(StringTable2.GetString(55112)).ToString()
                RecordStore.Product.Setting34 = firstTable.Rows(ResourceReader.ReadInt32(144340)).Item(StringTable2.GetString(55143)).ToString()
                RecordStore.Product.Setting35 = firstTable.Rows(ResourceReader.ReadInt32(144344)).Item(StringTable2.GetString(55172)).ToString()
                ' CBool on column text accepts "True" or "False" in any letter case, as well as
                ' numeric text. "0" gives False, and any other number such as "-1" or "2" gives
                ' True. Other text throws.
                RecordStore.Product.Setting36 = CBool(firstTable.Rows(ResourceReader.ReadInt32(144348)).Item(StringTable2.GetString(44043)).ToString())
                RecordStore.Product.Setting37 = CBool(firstTable.Rows(ResourceReader.ReadInt32(144352)).Item(StringTable2.GetString(44015)).ToString())
                RecordStore.Product.Setting38 = CBool(firstTable.Rows(ResourceReader.ReadInt32(144356)).Item(StringTable2.GetString(17358)).ToString())
                RecordStore.Product.Setting39 = CBool(firstTable.Rows(ResourceReader.ReadInt32(144360)).Item(StringTable2.GetString(17373)).ToString())
                RecordStore.Product.Setting40 = CBool(firstTable.Rows(ResourceReader.ReadInt32(144364)).Item(StringTable2.GetString(55203)).ToString())
                RecordStore.Product.Setting41 = CBool(firstTable.Rows(ResourceReader.ReadInt32(144368)).Item(StringTable2.GetString(55218)).ToString())
                RecordStore.Product.Setting42 = CBool(firstTable.Rows(ResourceReader.ReadInt32(144372)).Item(StringTable2.GetString(55237)).ToString())
                RecordStore.Product.Setting43 = CByte(Val(firstTable.Rows(ResourceReader.ReadInt32(144376)).Item(StringTable2.GetString(27538)).ToString()))
                RecordStore.Product.Setting44 = CBool(firstTable.Rows(ResourceReader.ReadInt32(144380)).Item(StringTable2.GetString(14220)).ToString())
                RecordStore.Product.Setting45 = CBool(firstTable.Rows(ResourceReader.ReadInt32(144384)).Item(StringTable2.GetString(55256)).ToString())
                RecordStore.Product.Setting46 = CBool(firstTable.Rows(ResourceReader.ReadInt32(144388)).Item(StringTable2.GetString(55275)).ToString())
                RecordStore.Product.Setting47 = CByte(Val(firstTable.Rows(ResourceReader.ReadInt32(144392)).Item(StringTable2.GetString(55294)).ToString()))
                RecordStore.Product.Setting48 = CByte(Val(firstTable.Rows(ResourceReader.ReadInt32(144396)).Item(StringTable2.GetString(55321)).ToString()))
                RecordStore.Product.Setting49 = CByte(Val(firstTable.Rows(ResourceReader.ReadInt32(144400)).Item(StringTable2.GetString(55348)).ToString()))
                RecordStore.Product.Setting50 = CByte(Val(firstTable.Rows(ResourceReader.ReadInt32(144404)).Item(StringTable2.GetString(55369)).ToString()))
                RecordStore.Product.Setting51 = CByte(Val(firstTable.Rows(ResourceReader.ReadInt32(144408)).Item(StringTable2.GetString(55394)).ToString()))
                ' Val returns a Double, and CInt then rounds it half to even: "6.5" gives 6, "7.5"
                ' gives 8 and "12abc" gives 12. A value outside the Integer range throws.
                RecordStore.Product.Setting52 = CInt(Val(firstTable.Rows(ResourceReader.ReadInt32(144412)).Item(StringTable2.GetString(55438)).ToString()))
                RecordStore.Product.Setting53 = CDbl(firstTable.Rows(ResourceReader.ReadInt32(144416)).Item(StringTable2.GetString(55459)).ToString())
                ' This only drops the local reference to the table. The table itself is released
                ' when DataSet is disposed after the branch.
                firstTable = Nothing
            Else
                ' In this branch all 53 settings come from the row. Settings 01 and 02 read their
                ' own two columns, which the quiet branch never reads.
                secondTable = DataSet.Tables(ResourceReader.ReadInt32(144420))
                RecordStore.Product.Setting01 = secondTable.Rows(ResourceReader.ReadInt32(144424)).Item(StringTable2.GetString(53396)).ToString()
                RecordStore.Product.Setting02 = secondTable.Rows(ResourceReader.ReadInt32(144428)).Item(StringTable2.GetString(53434)).ToString()
                RecordStore.Product.Setting03 = secondTable.Rows(ResourceReader.ReadInt32(144432)).Item(StringTable2.GetString(53461)).ToString()
                RecordStore.Product.Setting04 = secondTable.Rows(ResourceReader.ReadInt32(144436)).Item(StringTable2.GetString(53476)).ToString()
                RecordStore.Product.Setting05 = secondTable.Rows(ResourceReader.ReadInt32(144440)).Item(StringTable2.GetString(53512)).ToString()
                RecordStore.Product.Setting06 = secondTable.Rows(ResourceReader.ReadInt32(144444)).Item(StringTable2.GetString(53573)).ToString()
                RecordStore.Product.Setting07 = secondTable.Rows(ResourceReader.ReadInt32(144448)).Item(StringTable2.GetString(53590)).ToString()
                RecordStore.Product.Setting08 = secondTable.Rows(ResourceReader.ReadInt32(144452)).Item(StringTable2.GetString(53609)).ToString()
                ' Same conversion and failure cases as the quiet branch: empty or non-numeric text
                ' throws and stops the load at this setting.
                RecordStore.Product.Setting09 = CInt(secondTable.Rows(ResourceReader.ReadInt32(144456)).Item(StringTable2.GetString(53419)).ToString())
                RecordStore.Product.Setting10 = secondTable.Rows(ResourceReader.ReadInt32(144460)).Item(StringTable2.GetString(53371)).ToString()
                RecordStore.Product.Setting11 = secondTable.Rows(ResourceReader.ReadInt32(144464)).Item(StringTable2.GetString(10821)).ToString()
                RecordStore.Product.Setting12 = CDbl(secondTable.Rows(ResourceReader.ReadInt32(144468)).Item(StringTable2.GetString(53558)).ToString())
                RecordStore.Product.Setting13 = CByte(Val(secondTable.Rows(ResourceReader.ReadInt32(144472)).Item(StringTable2.GetString(54548)).ToString()))
                RecordStore.Product.Setting14 = CByte(Val(secondTable.Rows(ResourceReader.ReadInt32(144476)).Item(StringTable2.GetString(54569)).ToString()))
                ' Going through CInt first gives the same byte as the quiet branch does, because
                ' both conversions round half to even and both overflow past 255.
                RecordStore.Product.Setting15 = CByte(CInt(Val(secondTable.Rows(ResourceReader.ReadInt32(144480)).Item(StringTable2.GetString(54598)).ToString())))
                RecordStore.Product.Setting16 = secondTable.Rows(ResourceReader.ReadInt32(144484)).Item(StringTable2.GetString(54623)).ToString()
                RecordStore.Product.Setting17 = secondTable.Rows(ResourceReader.ReadInt32(144488)).Item(StringTable2.GetString(54650)).ToString()
                RecordStore.Product.Setting18 = CDbl(secondTable.Rows(ResourceReader.ReadInt32(144492)).Item(StringTable2.GetString(54775)).ToString())
                RecordStore.Product.Setting19 = CDbl(secondTable.Rows(ResourceReader.ReadInt32(144496)).Item(StringTable2.GetString(54814)).ToString())
                RecordStore.Product.Setting20 = CDbl(secondTable.Rows(ResourceReader.ReadInt32(144500)).Item(StringTable2.GetString(54845)).ToString())
                RecordStore.Product.Setting21 = CDbl(secondTable.Rows(ResourceReader.ReadInt32(144504)).Item(StringTable2.GetString(54874)).ToString())
                RecordStore.Product.Setting22 = CDbl(secondTable.Rows(ResourceReader.ReadInt32(144508)).Item(StringTable2.GetString(54905)).ToString())
                RecordStore.Product.Setting23 = CDbl(secondTable.Rows(ResourceReader.ReadInt32(144512)).Item(StringTable2.GetString(54938)).ToString())
                RecordStore.Product.Setting24 = secondTable.Rows(ResourceReader.ReadInt32(144516)).Item(StringTable2.GetString(54685)).ToString()
                RecordStore.Product.Setting25 = secondTable.Rows(ResourceReader.ReadInt32(144520)).Item(StringTable2.GetString(54714)).ToString()
                RecordStore.Product.Setting26 = secondTable.Rows(ResourceReader.ReadInt32(144524)).Item(StringTable2.GetString(54735)).ToString()
                RecordStore.Product.Setting27 = secondTable.Rows(ResourceReader.ReadInt32(144528)).Item(StringTable2.GetString(54754)).ToString()
                RecordStore.Product.Setting28 = CDbl(secondTable.Rows(ResourceReader.ReadInt32(144532)).Item(StringTable2.GetString(54975)).ToString())
                RecordStore.Product.Setting29 = CDbl(secondTable.Rows(ResourceReader.ReadInt32(144536)).Item(StringTable2.GetString(55006)).ToString())
                RecordStore.Product.Setting30 = CDbl(secondTable.Rows(ResourceReader.ReadInt32(144540)).Item(StringTable2.GetString(55029)).ToString())
                RecordStore.Product.Setting31 = CDbl(secondTable.Rows(ResourceReader.ReadInt32(144544)).Item(StringTable2.GetString(55050)).ToString())
                RecordStore.Product.Setting32 = secondTable.Rows(ResourceReader.ReadInt32(144548)).Item(StringTable2.GetString(55073)).ToString()
                RecordStore.Product.Setting33 = secondTable.Rows(ResourceReader.ReadInt32(144552)).Item(StringTable2.GetString(55112)).ToString()
                RecordStore.Product.Setting34 = secondTable.Rows(ResourceReader.ReadInt32(144556)).Item(StringTable2.GetString(55143)).ToString()
                RecordStore.Product.Setting35 = secondTable.Rows(ResourceReader.ReadInt32(144560)).Item(StringTable2.GetString(55172)).ToString()
                ' The CBool settings behave as in the quiet branch. Any text that is neither a
                ' boolean word nor a number stops the load here.
                RecordStore.Product.Setting36 = CBool(secondTable.Rows(ResourceReader.ReadInt32(144564)).Item(StringTable2.GetString(44043)).ToString())
                RecordStore.Product.Setting37 = CBool(secondTable.Rows(ResourceReader.ReadInt32(144568)).Item(StringTable2.GetString(44015)).ToString())
                RecordStore.Product.Setting38 = CBool(secondTable.Rows(ResourceReader.ReadInt32(144572)).Item(StringTable2.GetString(17358)).ToString())
                RecordStore.Product.Setting39 = CBool(secondTable.Rows(ResourceReader.ReadInt32(144576)).Item(StringTable2.GetString(17373)).ToString())
                RecordStore.Product.Setting40 = CBool(secondTable.Rows(ResourceReader.ReadInt32(144580)).Item(StringTable2.GetString(55203)).ToString())
                RecordStore.Product.Setting41 = CBool(secondTable.Rows(ResourceReader.ReadInt32(144584)).Item(StringTable2.GetString(55218)).ToString())
                RecordStore.Product.Setting42 = CBool(secondTable.Rows(ResourceReader.ReadInt32(144588)).Item(StringTable2.GetString(55237)).ToString())
                RecordStore.Product.Setting43 = CByte(Val(secondTable.Rows(ResourceReader.ReadInt32(144592)).Item(StringTable2.GetString(27538)).ToString()))
                RecordStore.Product.Setting44 = CBool(secondTable.Rows(ResourceReader.ReadInt32(144596)).Item(StringTable2.GetString(14220)).ToString())
                RecordStore.Product.Setting45 = CBool(secondTable.Rows(ResourceReader.ReadInt32(144600)).Item(StringTable2.GetString(55256)).ToString())
                RecordStore.Product.Setting46 = CBool(secondTable.Rows(ResourceReader.ReadInt32(144604)).Item(StringTable2.GetString(55275)).ToString())
                RecordStore.Product.Setting47 = CByte(Val(secondTable.Rows(ResourceReader.ReadInt32(144608)).Item(StringTable2.GetString(55294)).ToString()))
                RecordStore.Product.Setting48 = CByte(Val(secondTable.Rows(ResourceReader.ReadInt32(144612)).Item(StringTable2.GetString(55321)).ToString()))
                RecordStore.Product.Setting49 = CByte(Val(secondTable.Rows(ResourceReader.ReadInt32(144616)).Item(StringTable2.GetString(55348)).ToString()))
                RecordStore.Product.Setting50 = CByte(Val(secondTable.Rows(ResourceReader.ReadInt32(144620)).Item(StringTable2.GetString(55369)).ToString()))
                RecordStore.Product.Setting51 = CByte(Val(secondTable.Rows(ResourceReader.ReadInt32(144624)).Item(StringTable2.GetString(55394)).ToString()))
                ' Val followed by CInt means bad text gives 0 rather than an error. Only a value
                ' beyond the Integer range throws.
                RecordStore.Product.Setting52 = CInt(Val(secondTable.Rows(ResourceReader.ReadInt32(144628)).Item(StringTable2.GetString(55438)).ToString()))
                RecordStore.Product.Setting53 = CDbl(secondTable.Rows(ResourceReader.ReadInt32(144632)).Item(StringTable2.GetString(55459)).ToString())
                secondTable = Nothing
            End If

            ' Disposal happens only when every assignment succeeded. After an exception, the
            ' filled DataSet and the adapter stay referenced by the module fields, undisposed.
            DataSet.Dispose()
            Adapter.Dispose()
        Catch ex As Exception
            ' The error is shown and then swallowed, and nothing is returned or rethrown. Callers
            ' cannot tell a failed load from a successful one, and RecordStore.Product may hold a
            ' mix of new and earlier values.
            MessageBox.Show(ex.Message, StringTable2.GetString(3688), CType(ResourceReader.ReadInt32(144636), MessageBoxButtons), CType(ResourceReader.ReadInt32(144640), MessageBoxIcon))
        End Try
    End Sub

    ''' <summary>
    ''' Returns the text of the first matching row. It returns an empty string when no row matches,
    ''' the value is null, or the query fails.
    ''' </summary>
    Public Function GetRecordText(ByVal RecordID As Integer) As String
        ' Starting from empty text means every path that does not return a row value gives an
        ' empty string. That covers no rows, a failed query, and a missing column.
        Dim result As String = ""
        ' Str puts a leading space before non-negative numbers and Trim removes it: 42 gives "42",
        ' -7 gives "-7".
        Dim query As String = StringTable2.GetString(283281) & Trim(Str(RecordID)) & StringTable2.GetString(77669)
        ' A local command is built for each lookup. The module's shared Command field is not
        ' touched, so this lookup does not disturb anything held there.
        Dim recordCommand As OleDbCommand
        ' Starting as Nothing lets the Catch tell whether ExecuteReader had produced a reader
        ' before the failure.
        Dim recordReader As OleDbDataReader = Nothing

        Try
            recordCommand = New OleDbCommand
            ' The connection is opened only when its state matches the stored value. Otherwise it
            ' is used as it stands.
            If CInt(Connection.State) = ResourceReader.ReadInt32(144644) Then
                ' The connection is left open after the lookup. Later lookups and LoadSettings
                ' find it open and skip their own Open calls.
                Connection.Open()
            End If
            recordCommand.Connection = Connection
            ' The query is two stored pieces with the id text between them. Because RecordID is an
            ' Integer, only digits and an optional minus sign ever enter the text.
            recordCommand.CommandText = query
            ' ExecuteReader throws if the connection is not open at this point, for example when
            ' the state check above did not match. The Catch then returns the empty result.
            recordReader = recordCommand.ExecuteReader()

            ' The loop body always returns on its first pass, so this While acts as a single "if
            ' there is a row" test.
            While recordReader.Read()
                ' The column is read by name. A database null becomes empty text through ToString,
                ' and a column name the reader does not have throws before result is assigned.
                result = recordReader.Item(StringTable2.GetString(11681)).ToString()
                ' Returning here ends the lookup at the first row, and further rows are never
                ' read.
                recordReader.Close()
                ' The reader is closed before the command is disposed, so the connection is free
                ' for the next command that uses it.
                recordCommand.Dispose()
                Return result
            End While

            ' These two lines run only when the query returned no rows, and result is still the
            ' empty string at this point.
            recordReader.Close()
            recordCommand.Dispose()
        Catch ex As Exception
            ' The reader is closed only if it was created and is still open. A failure before
            ' ExecuteReader leaves it as Nothing, so the check skips it.
            If recordReader IsNot Nothing AndAlso Not recordReader.IsClosed Then recordReader.Close()
            ' The message box blocks until it is dismissed. Afterwards the function falls through
            ' and returns whatever result held, which is empty unless the failure came after a row
            ' value was read.
            MessageBox.Show(ex.Message)
        End Try

        ' Only the no-row and error paths reach this return, because the row path returns inside
        ' the loop.
        Return result
    End Function
End Module
End Namespace
