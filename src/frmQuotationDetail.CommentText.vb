' Fills the comment box from one query on the record picked by RecordStore.Defaults. A single
' DataTable supplies the pieces, and flags in it decide whether the code-state and contact parts
' are added. A second query's result is turned into the last piece. DatabaseModule.SqlText is
' shared state: it is set right before each database call reads it, so the order of these steps
' must hold.
Imports Support

Partial Public Class frmQuotationDetail
    Inherits System.Windows.Forms.Form

    Private Sub RefreshQuotationDetail()
        ' Sets the shared SQL text first, because the call that fills dt reads
        ' DatabaseModule.SqlText and does not get it as an argument.
        DatabaseModule.SqlText = DayHolder.Invoke(StringTable2.GetString(18980), SelfHolder007.Invoke(RecordStore.Defaults.Value))
        Dim qualite As Byte
        Dim strCodeEtat As String
        Dim hasContact As Boolean
        Dim mesdates As String
        Dim strContact As String
        Dim dt As DataTable = NumberingFormatReader.Invoke(_dataBase, DatabaseModule.SqlText, StringTable2.GetString(53740), StringTable2.GetString(53945), StringTable2.GetString(54136), StringTable2.GetString(54422), StringTable2.GetString(54246))
        ' Every cell is read by row and column positions that come from ResourceReader, so these
        ' positions must match the shape of the query's result.
        mesdates = SelfHolder134.Execute(RowItemReader.Invoke(RowAccessor.Execute(CommentHolder.Execute(dt), ResourceReader.ReadInt32(101744)), ResourceReader.ReadInt32(101748)))
        strCodeEtat = ""
        Dim dmonth As Integer
        Dim strDate As String
        Dim dmonth2 As Integer
        Dim tabIns As String()
        ' When the flag cell is false, strCodeEtat stays empty and adds nothing to the text that
        ' is joined later.
        If ObjectToBooleanConverter.Invoke(RowItemReader.Invoke(RowAccessor.Execute(CommentHolder.Execute(dt), ResourceReader.ReadInt32(101752)), ResourceReader.ReadInt32(101756))) Then strCodeEtat = StringTable2.GetString(3428)
        strContact = ""
        If ObjectToBooleanConverter.Invoke(RowItemReader.Invoke(RowAccessor.Execute(CommentHolder.Execute(dt), ResourceReader.ReadInt32(101760)), ResourceReader.ReadInt32(101764))) Then
            dmonth = TextToIntegerConverter.Invoke(Formatter.Invoke(SlotHolder026.Invoke(CurrentDateTimeReader.Invoke(), StringTable2.GetString(19164)), ResourceReader.ReadInt32(101768)))
            ' A number from the current date and time that falls below the resource threshold is
            ' raised by a fixed amount before it is formatted.
            If dmonth < ResourceReader.ReadInt32(101772) Then dmonth = dmonth + ResourceReader.ReadInt32(101776)
            strContact = Formatter.Invoke(SelfHolder007.Invoke(dmonth), ResourceReader.ReadInt32(101780))
        End If
        ' CByte rounds the double and throws OverflowException when the value falls outside 0–255.
        qualite = CByte(ValueToDoubleConverter.Invoke(SelfHolder134.Execute(RowItemReader.Invoke(RowAccessor.Execute(CommentHolder.Execute(dt), ResourceReader.ReadInt32(101784)), ResourceReader.ReadInt32(101788)))))
        hasContact = TextToBooleanConverter.Invoke(SelfHolder134.Execute(RowItemReader.Invoke(RowAccessor.Execute(CommentHolder.Execute(dt), ResourceReader.ReadInt32(101792)), ResourceReader.ReadInt32(101796))))
        If hasContact Then
            ' The number is worked out the same way as for strContact, but here it goes into the
            ' SQL and not into the comment.
            dmonth2 = TextToIntegerConverter.Invoke(Formatter.Invoke(SlotHolder026.Invoke(CurrentDateTimeReader.Invoke(), StringTable2.GetString(19164)), ResourceReader.ReadInt32(101800)))
            If dmonth2 < ResourceReader.ReadInt32(101804) Then dmonth2 = dmonth2 + ResourceReader.ReadInt32(101808)
            strDate = QrCodeHolder.Invoke(StringDateHelpers.FormatDateLong(CurrentDateTimeReader.Invoke()), ResourceReader.ReadInt32(101812))
            strDate = Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19181), strDate), ResourceReader.ReadInt32(101816))
            ' The fixed SQL text and the computed values take turns in the array, and
            ' SharedHolder031 joins them into the new SqlText.
            tabIns = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(101820))
            tabIns(ResourceReader.ReadInt32(101824)) = StringTable2.GetString(216405)
            tabIns(ResourceReader.ReadInt32(101828)) = strDate
            tabIns(ResourceReader.ReadInt32(101832)) = StringTable2.GetString(216607)
            tabIns(ResourceReader.ReadInt32(101836)) = Formatter.Invoke(SelfHolder007.Invoke(dmonth2), ResourceReader.ReadInt32(101840))
            tabIns(ResourceReader.ReadInt32(101844)) = StringTable2.GetString(216704)
            DatabaseModule.SqlText = SharedHolder031.Invoke(tabIns)
            Dim commentBox As TextBox = txtComment
            ' The comment is put together from the date cell, the optional code-state and contact
            ' parts, the date and the result of the second query.
            tabIns = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(101848))
            tabIns(ResourceReader.ReadInt32(101852)) = mesdates
            tabIns(ResourceReader.ReadInt32(101856)) = strCodeEtat
            tabIns(ResourceReader.ReadInt32(101860)) = strContact
            tabIns(ResourceReader.ReadInt32(101864)) = strDate
            ' NextAutoIdReader runs the SqlText built just above, so that text has to be in place
            ' before this line.
            tabIns(ResourceReader.ReadInt32(101868)) = Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19502), SlotHolder009.Invoke(NextAutoIdReader.Invoke(_dataBase, DatabaseModule.SqlText))), qualite)
            SlotHolder075.Execute(commentBox, SharedHolder031.Invoke(tabIns))
        Else
            ' When the contact flag is off, a different query is used and the comment is built
            ' without strDate.
            DatabaseModule.SqlText = DayHolder.Invoke(StringTable2.GetString(216237), SelfHolder007.Invoke(RecordStore.Defaults.Value))
            SlotHolder075.Execute(txtComment, SharedHolder138.Invoke(mesdates, strCodeEtat, strContact, Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19502), SlotHolder009.Invoke(NextAutoIdReader.Invoke(_dataBase, DatabaseModule.SqlText))), qualite)))
        End If
    End Sub

End Class
