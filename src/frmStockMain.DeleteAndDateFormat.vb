' Formats a Date into a joined string of year, month and hour pieces, and handles two toolbar
' clicks on the stock grid. The delete handler reads the id and name from the first selected row
' of StockGridView and asks for confirmation. It then runs one SQL statement and runs a second
' only if the first succeeds. Afterwards it rebinds the grid through LoadStockTable and reapplies
' column setup and layout. The other handler shows a modal message first and then, depending on
' DatabaseModule.IsInitialized, rebinds the grid from BuildStockTable.
Imports Support

Partial Public Class frmStockMain
    Inherits Form


#Region "Dates"

#Region "Format Date"
    ''' <summary>
    ''' All three numbers come from one text rendering of MyDate, made by SlotHolder026 with format
    ''' string 22572. That text is sliced at resource-supplied positions by QrCodeHolder,
    ''' DateCalculator and Formatter, and each slice is converted to Integer. The result is a
    ''' five-element array joined by SharedHolder031.
    ''' </summary>
    Public Function FormatMyDate(ByVal MyDate As Date) As String

        ' Starting value only; both branches below overwrite it.
        FormatMyDate = ""

        Dim myYear As Integer = TextToIntegerConverter.Invoke(QrCodeHolder.Invoke(SlotHolder026.Invoke(MyDate, StringTable2.GetString(22572)), ResourceReader.ReadInt32(136432)))

        Dim MyMonth As Integer = TextToIntegerConverter.Invoke(DateCalculator.Invoke(SlotHolder026.Invoke(MyDate, StringTable2.GetString(22572)), ResourceReader.ReadInt32(136436), ResourceReader.ReadInt32(136440)))

        Dim first As Integer

        Dim myHour As Integer = TextToIntegerConverter.Invoke(Formatter.Invoke(SlotHolder026.Invoke(MyDate, StringTable2.GetString(22572)), ResourceReader.ReadInt32(136444)))

        Dim str1() As String

        ' When myHour exceeds the threshold, the last slot holds first, which is myHour minus a
        ' resource constant. The separator before that slot comes from string 40116 instead of
        ' 40113.
        If myHour > ResourceReader.ReadInt32(136448) Then

            first = TextToIntegerConverter.Invoke(SelfHolder007.Invoke(myHour - ResourceReader.ReadInt32(136452)))

            str1 = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(136456))

            ' Each numeric slot is turned into text by combining string 19181 with the number
            ' through DayHolder, then passed through Formatter with a resource-supplied argument.
            str1(ResourceReader.ReadInt32(136460)) = Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19181), SelfHolder007.Invoke(MyMonth)), ResourceReader.ReadInt32(136464))
            str1(ResourceReader.ReadInt32(136468)) = StringTable2.GetString(40113)
            str1(ResourceReader.ReadInt32(136472)) = Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19181), SelfHolder007.Invoke(myYear)), ResourceReader.ReadInt32(136476))
            str1(ResourceReader.ReadInt32(136480)) = StringTable2.GetString(40116)
            str1(ResourceReader.ReadInt32(136484)) = Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19181), SelfHolder007.Invoke(first)), ResourceReader.ReadInt32(136488))

            FormatMyDate = SharedHolder031.Invoke(str1)

        Else
            str1 = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(136492))

            str1(ResourceReader.ReadInt32(136496)) = Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19181), SelfHolder007.Invoke(MyMonth)), ResourceReader.ReadInt32(136500))
            str1(ResourceReader.ReadInt32(136504)) = StringTable2.GetString(40113)
            str1(ResourceReader.ReadInt32(136508)) = Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19181), SelfHolder007.Invoke(myYear)), ResourceReader.ReadInt32(136512))
            str1(ResourceReader.ReadInt32(136516)) = StringTable2.GetString(40113)
            str1(ResourceReader.ReadInt32(136520)) = Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19181), SelfHolder007.Invoke(myHour)), ResourceReader.ReadInt32(136524))

            FormatMyDate = SharedHolder031.Invoke(str1)

        End If

    End Function

#End Region

#End Region

    Private Sub OnDeleteClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bni_Delete.Click

        Dim itemName As String
        Dim itemId As Long
        Dim answer As Byte
        Dim strSQL As String

        ' The Then branch is empty. Work happens only when the row-count test, mapped to 1 or 0,
        ' differs from the resource value.
        If If(ViewRowCountReader.Invoke(Me.StockGridView) > ResourceReader.ReadInt32(136528), 1, 0) = ResourceReader.ReadInt32(136532) Then
        Else
            ' In quiet mode only a message box is shown, and nothing is deleted.
            If AppFlags.IsQuietMode Then

                MessageBoxShower.Invoke(StringTable2.GetString(31967), StringTable2.GetString(9311), CType(ResourceReader.ReadInt32(136536), MessageBoxButtons), CType(ResourceReader.ReadInt32(136540), MessageBoxIcon))

            Else
                ' Only the first selected row handle is read. A row whose id equals the resource
                ' value ends the handler before any prompt or grid change.
                If ValueToLongConverter.Invoke(GridViewCellValueReader.Invoke(Me.StockGridView, SelectedRowHandlesReader.Invoke(Me.StockGridView)(ResourceReader.ReadInt32(136544)), StringTable2.GetString(241398))) = ResourceReader.ReadInt32(136548) Then
                    Return
                End If

                Holder043.Run(Me.StockGridControl)

                itemId = ValueToLongConverter.Invoke(GridViewCellValueReader.Invoke(Me.StockGridView, SelectedRowHandlesReader.Invoke(Me.StockGridView)(ResourceReader.ReadInt32(136552)), StringTable2.GetString(241398)))

                itemName = SharedHolder062.Invoke(GridViewCellValueReader.Invoke(Me.StockGridView, SelectedRowHandlesReader.Invoke(Me.StockGridView)(ResourceReader.ReadInt32(136556)), StringTable2.GetString(235954)))

                ' The confirmation text embeds itemName. The dialog result is narrowed to Byte and
                ' compared against a resource value to decide whether to delete.
                answer = CByte(DefaultButtonMessageBoxShower.Invoke(DayHolder.Invoke(StringTable2.GetString(32113), itemName), StringTable2.GetString(32208), CType(ResourceReader.ReadInt32(136560), MessageBoxButtons), CType(ResourceReader.ReadInt32(136564), MessageBoxIcon), CType(ResourceReader.ReadInt32(136568), MessageBoxDefaultButton)))

                If answer = ResourceReader.ReadInt32(136572) Then

                    ' Both statements append the id text from SlotHolder009 to a stored SQL
                    ' string.
                    strSQL = DayHolder.Invoke(StringTable2.GetString(249615), SlotHolder009.Invoke(itemId))

                    ' The second statement and the completion message run only when the first
                    ' statement reports success.
                    If SqlStatementRunner.Invoke(_dataBase, strSQL) Then

                        strSQL = DayHolder.Invoke(StringTable2.GetString(240588), SlotHolder009.Invoke(itemId))

                        SqlStatementRunner.Invoke(_dataBase, strSQL)

                        ModalDialogShower.Invoke(ReportContext.ActiveDocument.CompletedMessage)

                    End If

                    ' The grid is reloaded after a confirmed answer even when the first statement
                    ' fails, passing itemId to LoadStockTable. ConfigureGridColumns and
                    ' LayoutPerformer then follow in that order.
                    GridBinder.Run(Me.StockGridControl, LoadStockTable(ResourceReader.ReadInt32(136576) <> 0, itemId))

                    Call ConfigureGridColumns()

                    LayoutPerformer.Invoke(Me)

                End If
            End If
        End If

    End Sub

    Private Sub OnFilterByDateClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bni_NewStockControllerTransaction.Click

        ' Shown before the initialization check, so the message appears whether or not the grid is
        ' rebuilt.
        ModalDialogShower.Invoke(ReportContext.ActiveDocument.ClosingMessage)

        If If(DatabaseModule.IsInitialized, 1, 0) = ResourceReader.ReadInt32(136580) Then
        Else
            ' This path uses BuildStockTable and InitializeGridColumns, not the LoadStockTable and
            ' ConfigureGridColumns pair used after a delete.
            GridBinder.Run(Me.StockGridControl, BuildStockTable(CByte(ResourceReader.ReadInt32(136584))))

            Call InitializeGridColumns()

            LayoutPerformer.Invoke(Me)
        End If

    End Sub

End Class
