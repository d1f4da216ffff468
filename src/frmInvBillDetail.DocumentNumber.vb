' Fills two text boxes on the bill-detail form from the database. LoadBillDetail reads rows into
' txtNum and its Tag, and BuildDocumentNumber composes a document number into txtFodec whenever
' ckFodecComput is checked. Both methods pass their query through the shared
' DatabaseModule.SqlText, so each call replaces whatever text the previous one left there.
' BuildDocumentNumber reads one numbering-format row from _database, picks which pieces to use
' from its flags, asks _database for the next number under a query it builds, and joins the pieces
' into the final text.
Imports System.Data.OleDb
Imports Support

Partial Public Class frmInvBillDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' BuildDocumentNumber sends its format lookup and every next-number lookup through this
    ''' object, while LoadBillDetail uses DatabaseModule.Connection instead.
    ''' </summary>
    Private _database As clsDataBase

    ''' <summary>
    ''' The caller's sql is placed between two fixed strings to form the query, so the default empty
    ''' argument runs the query with nothing inserted.
    ''' </summary>
    Private Sub LoadBillDetail(Optional ByVal sql As String = "")
        ' Text and Tag are cleared first, so if no rows come back both stay empty.
        TextResetter.Invoke(txtNum)
        ControlTagSetter.Invoke(txtNum, "")
        DatabaseModule.SqlText = InstanceHolder095.Run(StringTable2.GetString(90102), sql, StringTable2.GetString(90350))

        Dim dtr As OleDbDataReader = Nothing

        Try
            DatabaseModule.Command = OleDbCommandFactory.Invoke()
            ' The shared connection is opened only when its state equals a stored constant, so an
            ' already open connection is reused; Finally never closes it, so it stays open for
            ' later callers.
            If CInt(ConnectionStateReader.Invoke(DatabaseModule.Connection)) = Support.ConstantTable.ReadInt32(49228) Then
                ConnectionOpener.Invoke(DatabaseModule.Connection)
            End If
            CommandConnectionSetter.Invoke(DatabaseModule.Command, DatabaseModule.Connection)
            CommandTextSetter.Invoke(DatabaseModule.Command, DatabaseModule.SqlText)
            dtr = CommandReaderExecutor.Invoke(DatabaseModule.Command)

            ' Each row overwrites the previous values, so with several rows the last row's number
            ' and identifier are the ones kept.
            While DataReaderAdvancer.Invoke(dtr)
                SlotHolder075.Invoke(txtNum, SelfHolder134.Invoke(Holder08.Invoke(dtr, StringTable2.GetString(11681))))
                ' The Tag gets a second column converted to an integer, separate from the text
                ' shown in the box.
                ControlTagSetter.Invoke(txtNum, TextToIntegerConverter.Invoke(SelfHolder134.Invoke(Holder08.Invoke(dtr, StringTable2.GetString(11660)))))
            End While
        Catch exSql As Exception
            ' Any failure, including a failed open or a bad conversion, is only shown as a
            ' message; the method then returns normally with txtNum cleared or holding the values
            ' set before the failure.
            MessageShower.Invoke(ExceptionMessageReader.Invoke(exSql))
        Finally
            If dtr IsNot Nothing Then
                ReaderCloser.Invoke(dtr)
            End If
            If DatabaseModule.Command IsNot Nothing Then
                ObjectDisposer.Invoke(DatabaseModule.Command)
            End If
        End Try
    End Sub

    Private Sub HandleStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFodecComput.CheckedChanged
        ' Checking the box regenerates the number and sets the box's enabled state from a stored
        ' constant. Unchecking it empties the box and sets its enabled state from a different
        ' constant.
        If BoolConverter.Invoke(ckFodecComput) Then
            BuildDocumentNumber()
            EnabledFlagSetter.Invoke(txtFodec, Support.ConstantTable.ReadInt32(49232) <> 0)
        Else
            SlotHolder075.Invoke(txtFodec, "")
            EnabledFlagSetter.Invoke(txtFodec, Support.ConstantTable.ReadInt32(49236) <> 0)
        End If
        Holder043.Invoke(txtFodec)
    End Sub

    Private Sub BuildDocumentNumber()
        ' The format lookup is keyed on RecordStore.Defaults.Key, and the query text is left in
        ' DatabaseModule.SqlText until a branch below replaces it.
        DatabaseModule.SqlText = DayHolder.Run(StringTable2.GetString(18980), SelfHolder007.Run(RecordStore.Defaults.Key))
        Dim lengthValue As Byte
        Dim secondPart As String
        Dim useDate As Boolean
        Dim firstPart, yearPart As String
        Dim table As System.Data.DataTable = NumberingFormatReader.Invoke(_database, DatabaseModule.SqlText, StringTable2.GetString(53771), StringTable2.GetString(53974), StringTable2.GetString(54163), StringTable2.GetString(54453), StringTable2.GetString(54275))
        ' Every piece of the format is read from a fixed row and column of the returned table, so
        ' an empty table makes these reads fail.
        firstPart = SelfHolder134.Invoke(RowItemReader.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(table), Support.ConstantTable.ReadInt32(49240)), Support.ConstantTable.ReadInt32(49244)))
        secondPart = ""
        Dim yearValue As Integer
        Dim datePart As String
        Dim yearValue2 As Integer
        Dim emptyDatePart, datePart2 As String
        Dim yearValue3 As Integer
        Dim parts As String()
        ' secondPart is a fixed string when this flag is set and otherwise stays empty.
        If ObjectToBooleanConverter.Invoke(RowItemReader.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(table), Support.ConstantTable.ReadInt32(49248)), Support.ConstantTable.ReadInt32(49252))) Then
            secondPart = StringTable2.GetString(3428)
        End If
        yearPart = ""
        If ObjectToBooleanConverter.Invoke(RowItemReader.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(table), Support.ConstantTable.ReadInt32(49256)), Support.ConstantTable.ReadInt32(49260))) Then
            yearValue = TextToIntegerConverter.Invoke(Formatter.Run(SlotHolder026.Run(CurrentDateTimeReader.Invoke(), StringTable2.GetString(19164)), Support.ConstantTable.ReadInt32(49264)))
            If yearValue < Support.ConstantTable.ReadInt32(49268) Then
                yearValue = yearValue + Support.ConstantTable.ReadInt32(49272)
            End If
            yearPart = Formatter.Run(SelfHolder007.Run(yearValue), Support.ConstantTable.ReadInt32(49276))
        End If
        ' CByte rounds the stored length and throws OverflowException when the value lies outside
        ' 0 to 255.
        lengthValue = CByte(ValueToDoubleConverter.Invoke(SelfHolder134.Invoke(RowItemReader.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(table), Support.ConstantTable.ReadInt32(49280)), Support.ConstantTable.ReadInt32(49284)))))
        useDate = TextToBooleanConverter.Invoke(SelfHolder134.Invoke(RowItemReader.Invoke(RowAccessor.Invoke(CommentHolder.Invoke(table), Support.ConstantTable.ReadInt32(49288)), Support.ConstantTable.ReadInt32(49292))))
        If useDate Then
            yearValue2 = TextToIntegerConverter.Invoke(Formatter.Run(SlotHolder026.Run(CurrentDateTimeReader.Invoke(), StringTable2.GetString(19164)), Support.ConstantTable.ReadInt32(49296)))
            If yearValue2 < Support.ConstantTable.ReadInt32(49300) Then
                yearValue2 = yearValue2 + Support.ConstantTable.ReadInt32(49304)
            End If
            ' Here the query text is assembled from five pieces holding the current date and year,
            ' and the next number found under that query becomes the fifth part of the result.
            datePart = QrCodeHolder.Run(StringDateHelpers.FormatDateLong(CurrentDateTimeReader.Invoke()), Support.ConstantTable.ReadInt32(49308))
            datePart = Formatter.Run(DayHolder.Run(StringTable2.GetString(19181), datePart), Support.ConstantTable.ReadInt32(49312))
            parts = StringArrayFactory.CreateStringArray(Support.ConstantTable.ReadInt32(49316))
            parts(Support.ConstantTable.ReadInt32(49320)) = StringTable2.GetString(90395)
            parts(Support.ConstantTable.ReadInt32(49324)) = datePart
            parts(Support.ConstantTable.ReadInt32(49328)) = StringTable2.GetString(90577)
            parts(Support.ConstantTable.ReadInt32(49332)) = Formatter.Run(SelfHolder007.Run(yearValue2), Support.ConstantTable.ReadInt32(49336))
            parts(Support.ConstantTable.ReadInt32(49340)) = StringTable2.GetString(90666)
            DatabaseModule.SqlText = SharedHolder031.Run(parts)
            parts = StringArrayFactory.CreateStringArray(Support.ConstantTable.ReadInt32(49344))
            parts(Support.ConstantTable.ReadInt32(49348)) = firstPart
            parts(Support.ConstantTable.ReadInt32(49352)) = secondPart
            parts(Support.ConstantTable.ReadInt32(49356)) = yearPart
            parts(Support.ConstantTable.ReadInt32(49360)) = datePart
            ' The next number from _database is formatted to lengthValue before it is appended.
            parts(Support.ConstantTable.ReadInt32(49364)) = Formatter.Run(DayHolder.Run(StringTable2.GetString(19502), SlotHolder009.Run(NextAutoIdReader.Invoke(_database, DatabaseModule.SqlText))), lengthValue)
            SlotHolder075.Invoke(txtFodec, SharedHolder031.Run(parts))
        Else
            ' Both tests are turned into 0 or 1 and compared with stored constants. The first
            ' checks yearPart against the empty string and the second checks useDate, which is
            ' always False inside this Else. Because And evaluates both sides, the whole condition
            ' depends on those constants.
            If (If(SlotHolder106.Run(yearPart, "", Support.ConstantTable.ReadInt32(49368) <> 0) = Support.ConstantTable.ReadInt32(49372), 1, 0) = Support.ConstantTable.ReadInt32(49376)) And (If(useDate, 1, 0) = Support.ConstantTable.ReadInt32(49380)) Then
                DatabaseModule.SqlText = InstanceHolder095.Run(StringTable2.GetString(90725), yearPart, StringTable2.GetString(19731))
                ' This branch joins four parts, prefix, optional second part, year and next
                ' number, with no date.
                SlotHolder075.Invoke(txtFodec, SharedHolder138.Run(firstPart, secondPart, yearPart, Formatter.Run(DayHolder.Run(StringTable2.GetString(19502), SlotHolder009.Run(NextAutoIdReader.Invoke(_database, DatabaseModule.SqlText))), lengthValue)))
            Else
                datePart2 = QrCodeHolder.Run(StringDateHelpers.FormatDateLong(CurrentDateTimeReader.Invoke()), Support.ConstantTable.ReadInt32(49384))
                datePart2 = Formatter.Run(DayHolder.Run(StringTable2.GetString(19181), datePart2), Support.ConstantTable.ReadInt32(49388))
                emptyDatePart = StringTable2.GetString(19181)
                yearValue3 = TextToIntegerConverter.Invoke(Formatter.Run(SlotHolder026.Run(CurrentDateTimeReader.Invoke(), StringTable2.GetString(19164)), Support.ConstantTable.ReadInt32(49392)))
                If yearValue3 < Support.ConstantTable.ReadInt32(49396) Then
                    yearValue3 = yearValue3 + Support.ConstantTable.ReadInt32(49400)
                End If
                yearPart = Formatter.Run(SelfHolder007.Run(yearValue3), Support.ConstantTable.ReadInt32(49404))
                If useDate Then
                    parts = StringArrayFactory.CreateStringArray(Support.ConstantTable.ReadInt32(49408))
                    parts(Support.ConstantTable.ReadInt32(49412)) = StringTable2.GetString(90939)
                    parts(Support.ConstantTable.ReadInt32(49416)) = datePart2
                    parts(Support.ConstantTable.ReadInt32(49420)) = StringTable2.GetString(91105)
                    parts(Support.ConstantTable.ReadInt32(49424)) = yearPart
                    parts(Support.ConstantTable.ReadInt32(49428)) = StringTable2.GetString(19731)
                    DatabaseModule.SqlText = SharedHolder031.Run(parts)
                    SlotHolder075.Invoke(txtFodec, SharedHolder138.Run(firstPart, secondPart, datePart2, Formatter.Run(DayHolder.Run(StringTable2.GetString(19502), SlotHolder009.Run(NextAutoIdReader.Invoke(_database, DatabaseModule.SqlText))), lengthValue)))
                Else
                    ' The query uses the empty date string in the date slot, while the number
                    ' itself joins only the prefix, second part and next number, leaving out the
                    ' year computed above.
                    parts = StringArrayFactory.CreateStringArray(Support.ConstantTable.ReadInt32(49432))
                    parts(Support.ConstantTable.ReadInt32(49436)) = StringTable2.GetString(90939)
                    parts(Support.ConstantTable.ReadInt32(49440)) = emptyDatePart
                    parts(Support.ConstantTable.ReadInt32(49444)) = StringTable2.GetString(91105)
                    parts(Support.ConstantTable.ReadInt32(49448)) = yearPart
                    parts(Support.ConstantTable.ReadInt32(49452)) = StringTable2.GetString(19731)
                    DatabaseModule.SqlText = SharedHolder031.Run(parts)
                    SlotHolder075.Invoke(txtFodec, InstanceHolder095.Run(firstPart, secondPart, Formatter.Run(DayHolder.Run(StringTable2.GetString(19502), SlotHolder009.Run(NextAutoIdReader.Invoke(_database, DatabaseModule.SqlText))), lengthValue)))
                End If
            End If
        End If
    End Sub
End Class
