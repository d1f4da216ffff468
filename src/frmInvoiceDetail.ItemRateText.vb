' Fills the invoice form's amount box with a rate text for the current product, built from one
' lookup row and the current date. BuildItemRateText loads a DataTable keyed on
' RecordStore.Product.Code and reads a rate, an abatement flag, a reason flag, a VAT rate and a
' delivery-note flag from it. It then picks one of three branches. Each branch writes a second
' query into the shared DatabaseModule.SqlText, runs it through NextAutoIdReader against
' _dataBase, and combines that result with VATTaxRate and the earlier text pieces before handing
' it, with txtAmount, to SlotHolder075.Execute. Because SqlText is shared, each query must be
' assigned just before the read that consumes it.
Imports Support

Partial Public Class frmInvoiceDetail
    Inherits System.Windows.Forms.Form

#Region " Member Variable "
#End Region

#Region " Private Function "

    ''' <summary>
    ''' Takes no arguments and returns nothing; its visible effects are the final value of
    ''' DatabaseModule.SqlText and the call that targets txtAmount.
    ''' </summary>
    Private Sub BuildItemRateText()

        ' The product code is formatted into a query template and stored in SqlText, which the
        ' table read on the next statement consumes.
        DatabaseModule.SqlText = DayHolder.Invoke(StringTable2.GetString(18980), SelfHolder007.Invoke(RecordStore.Product.Code))

        Dim Abate As Integer
        Dim VATTaxRate As Byte
        Dim Abatement As String
        Dim IsDeliveryNote As Boolean
        Dim Rate, Reason As String

        Dim dsItem As DataTable = NumberingFormatReader.Invoke(_dataBase, DatabaseModule.SqlText, StringTable2.GetString(20095), StringTable2.GetString(20122), StringTable2.GetString(20147), StringTable2.GetString(20170), StringTable2.GetString(20197))

        ' Every field is read the same way: the row collection from CommentHolder, a row picked by
        ' index, then a column picked by index. The rate is kept as text.
        Rate = SelfHolder134.Execute(RowItemReader.Invoke(RowAccessor.Execute(CommentHolder.Execute(dsItem), ResourceReader.ReadInt32(69492)), ResourceReader.ReadInt32(69496)))

        ' Abatement and Reason start empty so the builders below always receive a string, even
        ' when their flags are off.
        Abatement = ""

        Dim DisplayText As String
        Dim vatRate As Integer
        Dim DeliveryText, DefaultText As String
        Dim dr() As String

        Dim Condition As Boolean = ObjectToBooleanConverter.Invoke(RowItemReader.Invoke(RowAccessor.Execute(CommentHolder.Execute(dsItem), ResourceReader.ReadInt32(69500)), ResourceReader.ReadInt32(69504)))
        If Condition Then Abatement = StringTable2.GetString(3428)

        Reason = ""

        Condition = ObjectToBooleanConverter.Invoke(RowItemReader.Invoke(RowAccessor.Execute(CommentHolder.Execute(dsItem), ResourceReader.ReadInt32(69508)), ResourceReader.ReadInt32(69512)))
        If Condition Then
            ' Abate is a number taken from a formatted current-date string. Values below a
            ' threshold get a fixed offset added, and the result is formatted back into the reason
            ' text.
            Abate = TextToIntegerConverter.Invoke(Formatter.Invoke(SlotHolder026.Invoke(CurrentDateTimeReader.Invoke(), StringTable2.GetString(19164)), ResourceReader.ReadInt32(69516)))
            Condition = Abate < ResourceReader.ReadInt32(69520)
            If Condition Then Abate = Abate + ResourceReader.ReadInt32(69524)
            Reason = Formatter.Invoke(SelfHolder007.Invoke(Abate), ResourceReader.ReadInt32(69528))
        End If

        ' CByte rounds the double to the nearest whole number, with halves going to even. It
        ' throws OverflowException outside 0 to 255, so an out-of-range stored rate stops the
        ' method here.
        VATTaxRate = CByte(ValueToDoubleConverter.Invoke(SelfHolder134.Execute(RowItemReader.Invoke(RowAccessor.Execute(CommentHolder.Execute(dsItem), ResourceReader.ReadInt32(69532)), ResourceReader.ReadInt32(69536)))))
        IsDeliveryNote = TextToBooleanConverter.Invoke(SelfHolder134.Execute(RowItemReader.Invoke(RowAccessor.Execute(CommentHolder.Execute(dsItem), ResourceReader.ReadInt32(69540)), ResourceReader.ReadInt32(69544))))

        ' First branch: the delivery flag is set, and the comparison of Reason with the empty
        ' string through SlotHolder106 matches the configured value.
        Condition = IsDeliveryNote And (If(SlotHolder106.Invoke(Reason, "", ResourceReader.ReadInt32(69548) <> 0) = ResourceReader.ReadInt32(69552), 1, 0) = ResourceReader.ReadInt32(69556))

        If Condition Then

            ' vatRate repeats the date-derived calculation used for Abate, with its own format and
            ' threshold indices. It is not read from the row.
            vatRate = TextToIntegerConverter.Invoke(Formatter.Invoke(SlotHolder026.Invoke(CurrentDateTimeReader.Invoke(), StringTable2.GetString(19164)), ResourceReader.ReadInt32(69560)))
            Condition = vatRate < ResourceReader.ReadInt32(69564)
            If Condition Then vatRate = vatRate + ResourceReader.ReadInt32(69568)

            DisplayText = QrCodeHolder.Invoke(StringDateHelpers.FormatDateLong(CurrentDateTimeReader.Invoke()), ResourceReader.ReadInt32(69572))
            DisplayText = Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19181), DisplayText), ResourceReader.ReadInt32(69576))

            ' The query is assembled from five slots, with DisplayText and vatRate placed between
            ' fixed fragments, and stored in SqlText for the NextAutoIdReader call below.
            dr = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(69580))
            dr(ResourceReader.ReadInt32(69584)) = StringTable2.GetString(20222)
            dr(ResourceReader.ReadInt32(69588)) = DisplayText
            dr(ResourceReader.ReadInt32(69592)) = StringTable2.GetString(20404)
            dr(ResourceReader.ReadInt32(69596)) = Formatter.Invoke(SelfHolder007.Invoke(vatRate), ResourceReader.ReadInt32(69600))
            dr(ResourceReader.ReadInt32(69604)) = StringTable2.GetString(20493)
            DatabaseModule.SqlText = SharedHolder031.Invoke(dr)

            Dim txtTarget As TextBox = Me.txtAmount
            ' The output uses five slots: rate, abatement, reason, date text, and the looked-up
            ' value formatted with VATTaxRate.
            dr = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(69608))
            dr(ResourceReader.ReadInt32(69612)) = Rate
            dr(ResourceReader.ReadInt32(69616)) = Abatement
            dr(ResourceReader.ReadInt32(69620)) = Reason
            dr(ResourceReader.ReadInt32(69624)) = DisplayText
            dr(ResourceReader.ReadInt32(69628)) = Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19502), SlotHolder009.Invoke(NextAutoIdReader.Invoke(_dataBase, DatabaseModule.SqlText))), VATTaxRate)
            SlotHolder075.Execute(txtTarget, SharedHolder031.Invoke(dr))
        Else
            ' Second branch: the Reason comparison and the delivery flag are each checked against
            ' configured values. When neither this nor the first branch applies, the final branch
            ' runs.
            Condition = (If(SlotHolder106.Invoke(Reason, "", ResourceReader.ReadInt32(69632) <> 0) = ResourceReader.ReadInt32(69636), 1, 0) = ResourceReader.ReadInt32(69640)) And (If(IsDeliveryNote, 1, 0) = ResourceReader.ReadInt32(69644))

            If Condition Then
                ' Here the query is built from Reason alone between two fixed fragments, and the
                ' output packs four values through SharedHolder138.
                DatabaseModule.SqlText = InstanceHolder095.Invoke(StringTable2.GetString(125915), Reason, StringTable2.GetString(19731))
                SlotHolder075.Execute(Me.txtAmount, SharedHolder138.Invoke(Rate, Abatement, Reason, Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19502), SlotHolder009.Invoke(NextAutoIdReader.Invoke(_dataBase, DatabaseModule.SqlText))), VATTaxRate)))
            Else
                DeliveryText = QrCodeHolder.Invoke(StringDateHelpers.FormatDateLong(CurrentDateTimeReader.Invoke()), ResourceReader.ReadInt32(69648))
                DeliveryText = Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19181), DeliveryText), ResourceReader.ReadInt32(69652))
                ' DefaultText is the bare prefix without a date and is used when the row is not a
                ' delivery note.
                DefaultText = StringTable2.GetString(19181)

                ' Reason is recomputed from the current date here, replacing any value set earlier
                ' from the row's reason flag.
                Abate = TextToIntegerConverter.Invoke(Formatter.Invoke(SlotHolder026.Invoke(CurrentDateTimeReader.Invoke(), StringTable2.GetString(19164)), ResourceReader.ReadInt32(69656)))
                Condition = Abate < ResourceReader.ReadInt32(69660)
                If Condition Then Abate = Abate + ResourceReader.ReadInt32(69664)
                Reason = Formatter.Invoke(SelfHolder007.Invoke(Abate), ResourceReader.ReadInt32(69668))

                Condition = IsDeliveryNote
                If Condition Then
                    dr = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(69672))
                    dr(ResourceReader.ReadInt32(69676)) = StringTable2.GetString(126163)
                    dr(ResourceReader.ReadInt32(69680)) = DeliveryText
                    dr(ResourceReader.ReadInt32(69684)) = StringTable2.GetString(19898)
                    dr(ResourceReader.ReadInt32(69688)) = Reason
                    dr(ResourceReader.ReadInt32(69692)) = StringTable2.GetString(19731)
                    DatabaseModule.SqlText = SharedHolder031.Invoke(dr)
                    ' In the delivery case, DeliveryText rather than Reason is passed as the third
                    ' value.
                    SlotHolder075.Execute(Me.txtAmount, SharedHolder138.Invoke(Rate, Abatement, DeliveryText, Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19502), SlotHolder009.Invoke(NextAutoIdReader.Invoke(_dataBase, DatabaseModule.SqlText))), VATTaxRate)))
                Else
                    dr = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(69696))
                    dr(ResourceReader.ReadInt32(69700)) = StringTable2.GetString(126163)
                    dr(ResourceReader.ReadInt32(69704)) = DefaultText
                    dr(ResourceReader.ReadInt32(69708)) = StringTable2.GetString(19898)
                    dr(ResourceReader.ReadInt32(69712)) = Reason
                    dr(ResourceReader.ReadInt32(69716)) = StringTable2.GetString(19731)
                    DatabaseModule.SqlText = SharedHolder031.Invoke(dr)
                    ' The non-delivery output goes through InstanceHolder095 with three values, so
                    ' neither Reason nor DefaultText appears in it; they only shape the query.
                    SlotHolder075.Execute(Me.txtAmount, InstanceHolder095.Invoke(Rate, Abatement, Formatter.Invoke(DayHolder.Invoke(StringTable2.GetString(19502), SlotHolder009.Invoke(NextAutoIdReader.Invoke(_dataBase, DatabaseModule.SqlText))), VATTaxRate)))
                End If
            End If

        End If
    End Sub
#End Region

End Class
