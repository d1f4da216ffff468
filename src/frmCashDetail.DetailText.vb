' Two methods on frmCashDetail fill the txtCashDetail text box from database values tied to
' RecordStore.Product.Code. Each one first puts a query in the shared DatabaseModule.SqlText and
' passes it with _dataBase to NumberingFormatReader, which returns a DataTable. From that table it
' takes a title, two flags, a decimal count and a showTotal switch. It then overwrites
' DatabaseModule.SqlText with a second query and passes that to NextAutoIdReader. The result is
' written after the title, header, day and period texts. Because both steps share
' DatabaseModule.SqlText, each query must be assigned just before the call that reads it.
Imports Support

Partial Public Class frmCashDetail
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Both methods pass this same instance to NumberingFormatReader and to NextAutoIdReader, so
    ''' both reads go through one object.
    ''' </summary>
    Private _dataBase As New clsDataBase
    Private _comboBoxData As New clsComboBoxData

    ''' <summary>
    ''' periodText is built before the branch. Only the showTotal path puts it into the query and
    ''' the output.
    ''' </summary>
    Private Sub FillCashDetail()
        ' The first query is a StringTable2 template combined with the product code through
        ' DayHolder. The table read on the next lines depends on it.
        DatabaseModule.SqlText = DayHolder.Invoke(StringTable2.GetString(18980), SelfHolder007.Invoke(RecordStore.Product.Code))
        Dim periodText As String
        Dim decimals As Byte
        Dim headerText As String
        Dim showTotal As Boolean
        Dim titleText, dayText As String
        ' Five StringTable2 strings are passed along with the query. Every cell read below comes
        ' from the returned table through CommentHolder, RowAccessor and RowItemReader, using
        ' ConstantTable indices.
        Dim table As DataTable = NumberingFormatReader.Invoke(_dataBase, DatabaseModule.SqlText, StringTable2.GetString(19067), StringTable2.GetString(19088), StringTable2.GetString(19107), StringTable2.GetString(19124), StringTable2.GetString(19145))
        titleText = SelfHolder134.Execute(RowItemReader.Invoke(RowAccessor.Execute(CommentHolder.Execute(table), ConstantTable.ReadInt32(11900)), ConstantTable.ReadInt32(11904)))
        ' Starting from empty strings means that a false flag leaves the header and day parts
        ' blank in the output rather than Nothing.
        headerText = ""
        Dim dayCount As Integer
        Dim parts As String()
        If ObjectToBooleanConverter.Invoke(RowItemReader.Invoke(RowAccessor.Execute(CommentHolder.Execute(table), ConstantTable.ReadInt32(11908)), ConstantTable.ReadInt32(11912))) Then headerText = StringTable2.GetString(3428)
        dayText = ""
        If ObjectToBooleanConverter.Invoke(RowItemReader.Invoke(RowAccessor.Execute(CommentHolder.Execute(table), ConstantTable.ReadInt32(11916)), ConstantTable.ReadInt32(11920))) Then
            ' The day number comes from the current date-time formatted with a StringTable2
            ' pattern, cut by Formatter and parsed. A value below the ConstantTable threshold is
            ' raised by a fixed ConstantTable amount.
            dayCount = TextToIntegerConverter.Invoke(Formatter.Invoke(SlotHolder026.Invoke(CurrentDateTimeReader.Invoke(), StringTable2.GetString(19164)), ConstantTable.ReadInt32(11924)))
            If dayCount < ConstantTable.ReadInt32(11928) Then dayCount = dayCount + ConstantTable.ReadInt32(11932)
            dayText = Formatter.Invoke(SelfHolder007.Invoke(dayCount), ConstantTable.ReadInt32(11936))
        End If
        ' CByte rounds the double to the nearest integer, with halves going to even. It throws
        ' OverflowException for values outside 0 to 255, so the stored decimal count must stay in
        ' that range.
        decimals = CByte(ValueToDoubleConverter.Invoke(SelfHolder134.Execute(RowItemReader.Invoke(RowAccessor.Execute(CommentHolder.Execute(table), ConstantTable.ReadInt32(11940)), ConstantTable.ReadInt32(11944)))))
        periodText = QrCodeHolder.Invoke(StringDateHelpers.FormatDateLong(CurrentDateTimeReader.Invoke()), ConstantTable.ReadInt32(11948))
        periodText = Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19181), periodText), ConstantTable.ReadInt32(11952))
        ' showTotal is read as text and then converted, unlike the two flags above, which convert
        ' the raw cell value.
        showTotal = TextToBooleanConverter.Invoke(SelfHolder134.Execute(RowItemReader.Invoke(RowAccessor.Execute(CommentHolder.Execute(table), ConstantTable.ReadInt32(11956)), ConstantTable.ReadInt32(11960))))
        If showTotal Then
            parts = StringArrayFactory.CreateStringArray(ConstantTable.ReadInt32(11964))
            parts(ConstantTable.ReadInt32(11968)) = StringTable2.GetString(19186)
            parts(ConstantTable.ReadInt32(11972)) = periodText
            parts(ConstantTable.ReadInt32(11976)) = StringTable2.GetString(19362)
            ' dayCount is computed again here whether or not the day flag was set, so the query
            ' gets a day value even when dayText stayed empty.
            dayCount = TextToIntegerConverter.Invoke(Formatter.Invoke(SlotHolder026.Invoke(CurrentDateTimeReader.Invoke(), StringTable2.GetString(19164)), ConstantTable.ReadInt32(11924)))
            If dayCount < ConstantTable.ReadInt32(11928) Then dayCount = dayCount + ConstantTable.ReadInt32(11932)
            parts(ConstantTable.ReadInt32(11980)) = Formatter.Invoke(Formatter.Invoke(SelfHolder007.Invoke(dayCount), ConstantTable.ReadInt32(11936)), ConstantTable.ReadInt32(11984))
            parts(ConstantTable.ReadInt32(11988)) = StringTable2.GetString(19449)
            ' The five parts are joined into the replacement query. From here on
            ' DatabaseModule.SqlText no longer holds the settings query.
            DatabaseModule.SqlText = SharedHolder031.Invoke(parts)
        Else
            ' The path without totals wraps the same product code in a different template.
            DatabaseModule.SqlText = DayHolder.Invoke(StringTable2.GetString(19943), SelfHolder007.Invoke(RecordStore.Product.Code))
        End If
        If showTotal Then
            Dim detailBox As TextBox = txtCashDetail
            parts = StringArrayFactory.CreateStringArray(ConstantTable.ReadInt32(11992))
            parts(ConstantTable.ReadInt32(11996)) = titleText
            parts(ConstantTable.ReadInt32(12000)) = headerText
            parts(ConstantTable.ReadInt32(12004)) = dayText
            parts(ConstantTable.ReadInt32(12008)) = periodText
            ' NextAutoIdReader must run after the SqlText assignment above, because it is given
            ' DatabaseModule.SqlText. Its result is wrapped in a StringTable2 template and
            ' formatted with decimals.
            parts(ConstantTable.ReadInt32(12012)) = Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19502), SlotHolder009.Invoke(NextAutoIdReader.Invoke(_dataBase, DatabaseModule.SqlText))), decimals)
            SlotHolder075.Execute(detailBox, SharedHolder031.Invoke(parts))
        Else
            ' Same output without periodText, joined by SharedHolder138 instead of a parts array.
            SlotHolder075.Execute(txtCashDetail, SharedHolder138.Invoke(titleText, headerText, dayText, Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19502), SlotHolder009.Invoke(NextAutoIdReader.Invoke(_dataBase, DatabaseModule.SqlText))), decimals)))
        End If
    End Sub

    ''' <summary>
    ''' Same flow as FillCashDetail, but periodText and the query's day value are computed only
    ''' inside the showTotal branch. Each branch sets its query right before reading the result.
    ''' </summary>
    Private Sub FillCashDetailWithTotal()
        DatabaseModule.SqlText = DayHolder.Invoke(StringTable2.GetString(18980), SelfHolder007.Invoke(RecordStore.Product.Code))
        Dim dayCount As Integer
        Dim decimals As Byte
        Dim headerText As String
        Dim showTotal As Boolean
        Dim titleText, dayText As String
        ' This variant passes its own five StringTable2 strings and reads cells at its own
        ' ConstantTable indices, so a layout change made in one method does not carry over to the
        ' other.
        Dim table As DataTable = NumberingFormatReader.Invoke(_dataBase, DatabaseModule.SqlText, StringTable2.GetString(20095), StringTable2.GetString(20122), StringTable2.GetString(20147), StringTable2.GetString(20170), StringTable2.GetString(20197))
        titleText = SelfHolder134.Execute(RowItemReader.Invoke(RowAccessor.Execute(CommentHolder.Execute(table), ConstantTable.ReadInt32(12016)), ConstantTable.ReadInt32(12020)))
        headerText = ""
        Dim periodText As String
        Dim totalDays As Integer
        Dim parts As String()
        If ObjectToBooleanConverter.Invoke(RowItemReader.Invoke(RowAccessor.Execute(CommentHolder.Execute(table), ConstantTable.ReadInt32(12024)), ConstantTable.ReadInt32(12028))) Then headerText = StringTable2.GetString(3428)
        dayText = ""
        If ObjectToBooleanConverter.Invoke(RowItemReader.Invoke(RowAccessor.Execute(CommentHolder.Execute(table), ConstantTable.ReadInt32(12032)), ConstantTable.ReadInt32(12036))) Then
            dayCount = TextToIntegerConverter.Invoke(Formatter.Invoke(SlotHolder026.Invoke(CurrentDateTimeReader.Invoke(), StringTable2.GetString(19164)), ConstantTable.ReadInt32(12040)))
            If dayCount < ConstantTable.ReadInt32(12044) Then dayCount = dayCount + ConstantTable.ReadInt32(12048)
            dayText = Formatter.Invoke(SelfHolder007.Invoke(dayCount), ConstantTable.ReadInt32(12052))
        End If
        decimals = CByte(ValueToDoubleConverter.Invoke(SelfHolder134.Execute(RowItemReader.Invoke(RowAccessor.Execute(CommentHolder.Execute(table), ConstantTable.ReadInt32(12056)), ConstantTable.ReadInt32(12060)))))
        showTotal = TextToBooleanConverter.Invoke(SelfHolder134.Execute(RowItemReader.Invoke(RowAccessor.Execute(CommentHolder.Execute(table), ConstantTable.ReadInt32(12064)), ConstantTable.ReadInt32(12068))))
        If showTotal Then
            ' totalDays repeats the dayCount derivation using this method's ConstantTable slots
            ' and feeds only the query.
            totalDays = TextToIntegerConverter.Invoke(Formatter.Invoke(SlotHolder026.Invoke(CurrentDateTimeReader.Invoke(), StringTable2.GetString(19164)), ConstantTable.ReadInt32(12072)))
            If totalDays < ConstantTable.ReadInt32(12076) Then totalDays = totalDays + ConstantTable.ReadInt32(12080)
            periodText = QrCodeHolder.Invoke(StringDateHelpers.FormatDateLong(CurrentDateTimeReader.Invoke()), ConstantTable.ReadInt32(12084))
            periodText = Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19181), periodText), ConstantTable.ReadInt32(12088))
            parts = StringArrayFactory.CreateStringArray(ConstantTable.ReadInt32(12092))
            parts(ConstantTable.ReadInt32(12096)) = StringTable2.GetString(20222)
            parts(ConstantTable.ReadInt32(12100)) = periodText
            parts(ConstantTable.ReadInt32(12104)) = StringTable2.GetString(20404)
            parts(ConstantTable.ReadInt32(12108)) = Formatter.Invoke(SelfHolder007.Invoke(totalDays), ConstantTable.ReadInt32(12112))
            parts(ConstantTable.ReadInt32(12116)) = StringTable2.GetString(20493)
            DatabaseModule.SqlText = SharedHolder031.Invoke(parts)
            Dim detailBox As TextBox = txtCashDetail
            parts = StringArrayFactory.CreateStringArray(ConstantTable.ReadInt32(12120))
            parts(ConstantTable.ReadInt32(12124)) = titleText
            parts(ConstantTable.ReadInt32(12128)) = headerText
            parts(ConstantTable.ReadInt32(12132)) = dayText
            parts(ConstantTable.ReadInt32(12136)) = periodText
            ' Reads the query assigned just above, so that assignment must stay before this line.
            parts(ConstantTable.ReadInt32(12140)) = Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19502), SlotHolder009.Invoke(NextAutoIdReader.Invoke(_dataBase, DatabaseModule.SqlText))), decimals)
            SlotHolder075.Execute(detailBox, SharedHolder031.Invoke(parts))
        Else
            ' Without totals, the query is rebuilt from the product code with another template,
            ' and periodText is never computed on this path.
            DatabaseModule.SqlText = DayHolder.Invoke(StringTable2.GetString(20552), SelfHolder007.Invoke(RecordStore.Product.Code))
            SlotHolder075.Execute(txtCashDetail, SharedHolder138.Invoke(titleText, headerText, dayText, Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19502), SlotHolder009.Invoke(NextAutoIdReader.Invoke(_dataBase, DatabaseModule.SqlText))), decimals)))
        End If
    End Sub
End Class
