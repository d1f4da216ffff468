' Shows bill information for the current product and handles item entry in textBoxItmNumber.
' LoadBillDetails puts a query for RecordStore.Product.Id in DatabaseModule.SqlText, reads a
' DataTable with it, and writes text built from that table's values and the current date into
' textBoxBillInfo. The two key handlers pass the typed text to SaveBillDetail. When that returns
' False, they show frmSearchData modally and then save DatabaseModule.UserName if it passes a
' check. DatabaseModule.SqlText, DatabaseModule.UserName, AppFlags.Flag and
' ReportContext.ActiveDocument.Instance are shared state that these steps set and read in
' sequence.
Imports Support

Partial Public Class frmInvBillDetail
    Inherits System.Windows.Forms.Form

    Private Sub LoadBillDetails()
        DatabaseModule.SqlText = DayHolder.Invoke(StringTable2.GetString(18980), SelfHolder007.Invoke(RecordStore.Product.Id))
        Dim nTemp As Byte
        Dim cTitle As String
        Dim lZatca As Boolean
        Dim cLine1 As String
        Dim cLine2 As String
        Dim dtfirst As DataTable = NumberingFormatReader.Invoke(_database, DatabaseModule.SqlText, StringTable2.GetString(53771), StringTable2.GetString(53974), StringTable2.GetString(54163), StringTable2.GetString(54453), StringTable2.GetString(54275))
        ' Every value below is read from dtfirst through RowAccessor and RowItemReader at
        ' positions held in resources, so which fields are used depends on those resource values.
        cLine1 = SelfHolder134.Execute(RowItemReader.Invoke(RowAccessor.Execute(CommentHolder.Execute(dtfirst), ResourceReader.ReadInt32(49456)), ResourceReader.ReadInt32(49460)))
        cTitle = ""
        Dim nYear As Integer
        Dim [cDate] As String
        Dim nDay As Integer
        Dim aParts As String()
        Dim lTest As Boolean = ObjectToBooleanConverter.Invoke(RowItemReader.Invoke(RowAccessor.Execute(CommentHolder.Execute(dtfirst), ResourceReader.ReadInt32(49464)), ResourceReader.ReadInt32(49468)))
        ' cTitle stays empty unless this flag is set, and cLine2 likewise stays empty unless the
        ' next flag is set.
        If lTest Then cTitle = StringTable2.GetString(3428)
        cLine2 = ""
        lTest = ObjectToBooleanConverter.Invoke(RowItemReader.Invoke(RowAccessor.Execute(CommentHolder.Execute(dtfirst), ResourceReader.ReadInt32(49472)), ResourceReader.ReadInt32(49476)))
        If lTest Then
            ' The year comes from the current date formatted with a resource pattern. If it is
            ' below a resource threshold, a resource offset is added before it is formatted into
            ' cLine2.
            nYear = TextToIntegerConverter.Invoke(Formatter.Invoke(SlotHolder026.Invoke(CurrentDateTimeReader.Invoke(), StringTable2.GetString(19164)), ResourceReader.ReadInt32(49480)))
            lTest = nYear < ResourceReader.ReadInt32(49484)
            If lTest Then nYear = nYear + ResourceReader.ReadInt32(49488)
            cLine2 = Formatter.Invoke(SelfHolder007.Invoke(nYear), ResourceReader.ReadInt32(49492))
        End If
        ' CByte rounds the Double and raises an OverflowException if the value falls outside 0 to
        ' 255. nTemp is later passed as the second Formatter argument for the last text segment.
        nTemp = CByte(ValueToDoubleConverter.Invoke(SelfHolder134.Execute(RowItemReader.Invoke(RowAccessor.Execute(CommentHolder.Execute(dtfirst), ResourceReader.ReadInt32(49496)), ResourceReader.ReadInt32(49500)))))
        lZatca = TextToBooleanConverter.Invoke(SelfHolder134.Execute(RowItemReader.Invoke(RowAccessor.Execute(CommentHolder.Execute(dtfirst), ResourceReader.ReadInt32(49504)), ResourceReader.ReadInt32(49508))))
        lTest = lZatca
        ' The lZatca flag chooses how SqlText is built for NextAutoIdReader and how the bill text
        ' is assembled; both branches end by writing textBoxBillInfo.
        If lTest Then
            ' nDay gets the same below-threshold adjustment as nYear, using its own resource
            ' values.
            nDay = TextToIntegerConverter.Invoke(Formatter.Invoke(SlotHolder026.Invoke(CurrentDateTimeReader.Invoke(), StringTable2.GetString(19164)), ResourceReader.ReadInt32(49512)))
            lTest = nDay < ResourceReader.ReadInt32(49516)
            If lTest Then nDay = nDay + ResourceReader.ReadInt32(49520)
            [cDate] = QrCodeHolder.Invoke(StringDateHelpers.FormatDateLong(CurrentDateTimeReader.Invoke()), ResourceReader.ReadInt32(49524))
            [cDate] = Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19181), [cDate]), ResourceReader.ReadInt32(49528))
            ' The SqlText parts are the resource strings around cDate and the adjusted nDay. Array
            ' size and slot positions both come from resources and must agree, or an
            ' IndexOutOfRangeException follows.
            aParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(49532))
            aParts(ResourceReader.ReadInt32(49536)) = StringTable2.GetString(90395)
            aParts(ResourceReader.ReadInt32(49540)) = [cDate]
            aParts(ResourceReader.ReadInt32(49544)) = StringTable2.GetString(90577)
            aParts(ResourceReader.ReadInt32(49548)) = Formatter.Invoke(SelfHolder007.Invoke(nDay), ResourceReader.ReadInt32(49552))
            aParts(ResourceReader.ReadInt32(49556)) = StringTable2.GetString(90666)
            DatabaseModule.SqlText = SharedHolder031.Invoke(aParts)
            Dim cc As TextBox = textBoxBillInfo
            aParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(49560))
            aParts(ResourceReader.ReadInt32(49564)) = cLine1
            aParts(ResourceReader.ReadInt32(49568)) = cTitle
            aParts(ResourceReader.ReadInt32(49572)) = cLine2
            aParts(ResourceReader.ReadInt32(49576)) = [cDate]
            ' NextAutoIdReader runs with the SqlText built just above, so the parts must be
            ' complete before this line.
            aParts(ResourceReader.ReadInt32(49580)) = Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19502), SlotHolder009.Invoke(NextAutoIdReader.Invoke(_database, DatabaseModule.SqlText))), nTemp)
            SlotHolder075.Execute(cc, SharedHolder031.Invoke(aParts))
        Else
            ' Without lZatca, the query uses only the product Id, and SharedHolder138 combines the
            ' same four text lines plus the formatted id.
            DatabaseModule.SqlText = DayHolder.Invoke(StringTable2.GetString(91150), SelfHolder007.Invoke(RecordStore.Product.Id))
            SlotHolder075.Execute(textBoxBillInfo, SharedHolder138.Invoke(cLine1, cTitle, cLine2, Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19502), SlotHolder009.Invoke(NextAutoIdReader.Invoke(_database, DatabaseModule.SqlText))), nTemp)))
        End If
    End Sub

    Private Sub HandleNoOp(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub HandleButtonClick(sender As Object, e As EventArgs) Handles CancelButton.Click
        StringDateHelpers.ClearInputLanguages()
    End Sub

    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs) Handles textBoxItmNumber.KeyDown
        If KeyCodeReader.Invoke(e) = ResourceReader.ReadInt32(49584) Then
            Dim lOpen As Boolean = SaveBillDetail(Holder045.Execute(textBoxItmNumber))
            If lOpen Then
                TextResetter.Invoke(textBoxItmNumber)
            Else
                ' AppFlags.Flag is set before the search dialog opens and reset after it closes,
                ' so it is only in its first state while the dialog is open.
                AppFlags.Flag = ResourceReader.ReadInt32(49588) <> 0
                ReportContext.ActiveDocument.Instance = My.Forms.frmSearchData
                ModalDialogShower.Invoke(ReportContext.ActiveDocument.Instance)
                ' VB's Or does not short-circuit, so both tests on UserName run even when the
                ' first one is already True.
                lOpen = EmptyStringCheck.Invoke(DatabaseModule.UserName) > ResourceReader.ReadInt32(49592) Or If(SlotHolder106.Invoke(SelfHolder042.Invoke(DatabaseModule.UserName), "", ResourceReader.ReadInt32(49596) <> 0) = ResourceReader.ReadInt32(49600), 1, 0) = ResourceReader.ReadInt32(49604)
                If lOpen Then
                    SaveBillDetail(DatabaseModule.UserName)
                End If
                AppFlags.Flag = ResourceReader.ReadInt32(49608) <> 0
                TextResetter.Invoke(textBoxItmNumber)
                ' Clearing UserName stops the next search from reusing this choice.
                DatabaseModule.UserName = ""
            End If
        End If
        Holder043.Execute(textBoxItmNumber)
    End Sub

    Private Sub HandleKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textBoxItmNumber.KeyPress
        ' When this test holds, the key press passes through unchanged and nothing is saved.
        Dim lTest As Boolean = SlotHolder106.Invoke(SelfHolder042.Invoke(Holder045.Execute(textBoxItmNumber)), "", ResourceReader.ReadInt32(49612) <> 0) = ResourceReader.ReadInt32(49616) Or DoubleConverter.Invoke(SelfHolder042.Invoke(SelfHolder007.Invoke(TextLengthReader.Invoke(Holder045.Execute(textBoxItmNumber))))) = ResourceReader.ReadDouble(49620)
        If lTest Then
        Else
            ' Only the key character matching the resource value starts a save. It is marked
            ' handled so the character is not added to the box.
            lTest = InstanceHolder023.Execute(e) = ResourceReader.ReadInt32(49628)
            If lTest Then
                KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(49632) <> 0)
                ' Three passes of FiscalYearHolder rewrite the box text, each with its own
                ' resource string and settings, before the result is saved.
                SlotHolder075.Execute(textBoxItmNumber, FiscalYearHolder.Invoke(SelfHolder042.Invoke(Holder045.Execute(textBoxItmNumber)), StringTable2.GetString(232), "", ResourceReader.ReadInt32(49636), ResourceReader.ReadInt32(49640), ResourceReader.ReadInt32(49644)))
                SlotHolder075.Execute(textBoxItmNumber, FiscalYearHolder.Invoke(SelfHolder042.Invoke(Holder045.Execute(textBoxItmNumber)), StringTable2.GetString(10647), "", ResourceReader.ReadInt32(49648), ResourceReader.ReadInt32(49652), ResourceReader.ReadInt32(49656)))
                SlotHolder075.Execute(textBoxItmNumber, FiscalYearHolder.Invoke(SelfHolder042.Invoke(Holder045.Execute(textBoxItmNumber)), StringTable2.GetString(10650), "", ResourceReader.ReadInt32(49660), ResourceReader.ReadInt32(49664), ResourceReader.ReadInt32(49668)))
                lTest = SaveBillDetail(Holder045.Execute(textBoxItmNumber))
                If lTest Then
                    TextResetter.Invoke(textBoxItmNumber)
                Else
                    ' This path differs from HandleKeyDown only in setting
                    ' DatabaseModule.DataSource before the search dialog opens.
                    DatabaseModule.DataSource = StringTable2.GetString(35925)
                    AppFlags.Flag = ResourceReader.ReadInt32(49672) <> 0
                    ReportContext.ActiveDocument.Instance = My.Forms.frmSearchData
                    ModalDialogShower.Invoke(ReportContext.ActiveDocument.Instance)
                    lTest = EmptyStringCheck.Invoke(DatabaseModule.UserName) > ResourceReader.ReadInt32(49676) Or If(SlotHolder106.Invoke(SelfHolder042.Invoke(DatabaseModule.UserName), "", ResourceReader.ReadInt32(49680) <> 0) = ResourceReader.ReadInt32(49684), 1, 0) = ResourceReader.ReadInt32(49688)
                    If lTest Then
                        SaveBillDetail(DatabaseModule.UserName)
                    End If
                    AppFlags.Flag = ResourceReader.ReadInt32(49692) <> 0
                    TextResetter.Invoke(textBoxItmNumber)
                    DatabaseModule.UserName = ""
                End If
            End If
        End If
    End Sub
End Class
