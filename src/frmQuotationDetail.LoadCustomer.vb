' Loads one quotation's fields into this form from the database, using the code passed to
' PopulateQuotationDetail. The method first resets the lookup combo and the text boxes. It then
' builds a query into the shared DatabaseModule.SqlText and runs it on a new
' DatabaseModule.Command over the shared DatabaseModule.Connection, opening that connection only
' when its state calls for it. Each row read fills the lookup text and Tag, the reference, title,
' remark, address and two detail boxes, building title and address from several columns plus
' separator strings picked by checks on that row. Errors are shown to the user, not rethrown, and
' the reader and command are released at the end.
#Region "Imports"

Imports System.Data.OleDb
Imports Support

#End Region

Partial Public Class frmQuotationDetail
    Inherits System.Windows.Forms.Form

#Region "Code"

    ''' <summary>
    ''' pCode defaults to an empty string, which still goes into the query. A code that matches no
    ''' row leaves every control in the reset state set up below, because nothing inside the read
    ''' loop runs.
    ''' </summary>
    Private Sub PopulateQuotationDetail(Optional ByVal pCode As String = "")

        ' The reset runs before the query so that values from an earlier quotation never stay on
        ' screen when the new lookup returns nothing or fails partway.
        TextResetter.Invoke(cboLookup)
        ' The Tag starts as an empty string but becomes the converted value of column 14184 once a
        ' row is read, so code that reads cboLookup.Tag has to cope with both kinds.
        ControlTagSetter.Invoke(cboLookup, "")
        TextResetter.Invoke(txtTitle)
        TextResetter.Invoke(txtReference)
        TextResetter.Invoke(txtAddress)
        TextResetter.Invoke(txtDetail1)
        TextResetter.Invoke(txtDetail2)
        TextResetter.Invoke(txtRemark)

        DatabaseModule.SqlText = InstanceHolder095.Execute(StringTable2.GetString(215043), Replace(pCode, "'", "''"), StringTable2.GetString(232))

        Dim oData As OleDbDataReader = Nothing
        Dim sPart1 As String, sPart2 As String, sPart4 As String, sPart3 As String

        Try

            ' DatabaseModule.Command is replaced on every call, so any earlier command held there
            ' is no longer referenced by the module after this line.
            DatabaseModule.Command = OleDbCommandFactory.Invoke()
            Dim aryParts As String()

            ' The connection is opened only when its state matches the value read from resource
            ' 100856. Otherwise the existing connection is reused as it is, and it is never closed
            ' in this method.
            If ConnectionStateReader.Invoke(DatabaseModule.Connection) = ResourceReader.ReadInt32(100856) Then
                ConnectionOpener.Invoke(DatabaseModule.Connection)
            End If

            CommandConnectionSetter.Invoke(DatabaseModule.Command, DatabaseModule.Connection)
            CommandTextSetter.Invoke(DatabaseModule.Command, DatabaseModule.SqlText)
            oData = CommandReaderExecutor.Invoke(DatabaseModule.Command)

            ' Every row overwrites the same controls, so when the query returns several rows, the
            ' last row's values are the ones left on screen.
            While DataReaderAdvancer.Invoke(oData)

                ' The combo text comes from column 14163 and its Tag from column 14184. The
                ' reference comes from column 32563.
                SlotHolder075.Invoke(cboLookup, SelfHolder134.Invoke(Holder08.Invoke(oData, StringTable2.GetString(14163))))
                ControlTagSetter.Invoke(cboLookup, ValueToDoubleConverter.Invoke(SelfHolder134.Invoke(Holder08.Invoke(oData, StringTable2.GetString(14184)))))
                SlotHolder075.Invoke(txtReference, SelfHolder134.Invoke(Holder08.Invoke(oData, StringTable2.GetString(32563))))

                ' Column 32635, after passing through SelfHolder042, is compared with an empty
                ' string by SlotHolder106, and the result is checked against a resource value. One
                ' outcome builds a five-slot title from column 27406 and 32635. The other sets the
                ' title from column 27406 through DayHolder alone.
                If If(SlotHolder106.Execute(SelfHolder042.Execute(SelfHolder134.Invoke(Holder08.Invoke(oData, StringTable2.GetString(32635)))), "", ResourceReader.ReadInt32(100860) <> 0) = ResourceReader.ReadInt32(100864), 1, 0) = ResourceReader.ReadInt32(100868) Then
                    ' Or evaluates all three checks even when an earlier one matches. A match on
                    ' either string 87779 or 87804, or a pass from TextToBooleanConverter on column 53558,
                    ' gives separator 344; anything else gives 87827.
                    If SlotHolder106.Execute(SelfHolder134.Invoke(Holder08.Invoke(oData, StringTable2.GetString(32635))), StringTable2.GetString(87779), ResourceReader.ReadInt32(100872) <> 0) = ResourceReader.ReadInt32(100876) Or SlotHolder106.Execute(SelfHolder134.Invoke(Holder08.Invoke(oData, StringTable2.GetString(32635))), StringTable2.GetString(87804), ResourceReader.ReadInt32(100880) <> 0) = ResourceReader.ReadInt32(100884) Or TextToBooleanConverter.Invoke(SelfHolder134.Invoke(Holder08.Invoke(oData, StringTable2.GetString(53558)))) Then
                        ' The array size and every slot index are read from ResourceReader, so the
                        ' order of the pieces in the title depends on those values, not on the
                        ' order of these assignments. Both title branches fill the same slots and
                        ' differ only in the separator string.
                        aryParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(100888))
                        aryParts(ResourceReader.ReadInt32(100892)) = ""
                        aryParts(ResourceReader.ReadInt32(100896)) = SelfHolder134.Invoke(Holder08.Invoke(oData, StringTable2.GetString(27406)))
                        aryParts(ResourceReader.ReadInt32(100900)) = StringTable2.GetString(344)
                        aryParts(ResourceReader.ReadInt32(100904)) = SelfHolder134.Invoke(Holder08.Invoke(oData, StringTable2.GetString(32635)))
                        aryParts(ResourceReader.ReadInt32(100908)) = StringTable2.GetString(24774)
                        ' The finished array is passed to SharedHolder031, and its result becomes
                        ' the title text.
                        SlotHolder075.Invoke(txtTitle, SharedHolder031.Execute(aryParts))
                    Else
                        aryParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(100912))
                        aryParts(ResourceReader.ReadInt32(100916)) = ""
                        aryParts(ResourceReader.ReadInt32(100920)) = SelfHolder134.Invoke(Holder08.Invoke(oData, StringTable2.GetString(27406)))
                        aryParts(ResourceReader.ReadInt32(100924)) = StringTable2.GetString(87827)
                        aryParts(ResourceReader.ReadInt32(100928)) = SelfHolder134.Invoke(Holder08.Invoke(oData, StringTable2.GetString(32635)))
                        aryParts(ResourceReader.ReadInt32(100932)) = StringTable2.GetString(24774)
                        SlotHolder075.Invoke(txtTitle, SharedHolder031.Execute(aryParts))
                    End If
                Else
                    SlotHolder075.Invoke(txtTitle, DayHolder.Execute("", SelfHolder134.Invoke(Holder08.Invoke(oData, StringTable2.GetString(27406)))))
                End If

                ' The remark is copied from column 53628 without any change apart from
                ' SelfHolder134.
                SlotHolder075.Invoke(txtRemark, SelfHolder134.Invoke(Holder08.Invoke(oData, StringTable2.GetString(53628))))

                ' The four address pieces are read once per row and reused in all the layouts
                ' below. sPart3 comes from column 53512 and sPart4 from column 53573.
                sPart1 = SelfHolder042.Execute(SelfHolder134.Invoke(Holder08.Invoke(oData, StringTable2.GetString(53461))))
                sPart2 = SelfHolder042.Execute(SelfHolder134.Invoke(Holder08.Invoke(oData, StringTable2.GetString(53476))))
                sPart3 = SelfHolder042.Execute(SelfHolder134.Invoke(Holder08.Invoke(oData, StringTable2.GetString(53512))))
                sPart4 = SelfHolder042.Execute(SelfHolder134.Invoke(Holder08.Invoke(oData, StringTable2.GetString(53573))))

                ' This outer test has no Else branch. When the value parsed from column 14184 does
                ' not match resource 100936, txtAddress is not written for this row and keeps its
                ' reset text or an earlier row's address.
                If If(LeadingNumberParser.Invoke(SelfHolder134.Invoke(Holder08.Invoke(oData, StringTable2.GetString(14184)))) = ResourceReader.ReadDouble(100936), 1, 0) = ResourceReader.ReadInt32(100944) Then
                    If If(TextToBooleanConverter.Invoke(SelfHolder134.Invoke(Holder08.Invoke(oData, StringTable2.GetString(53558)))), 1, 0) = ResourceReader.ReadInt32(100948) Then
                        If If(LeadingNumberParser.Invoke(SelfHolder134.Invoke(Holder08.Invoke(oData, StringTable2.GetString(87840)))) = ResourceReader.ReadDouble(100952), 1, 0) = ResourceReader.ReadInt32(100960) Then
                            ' The four cases that follow test whether sPart2 and sPart3 are empty.
                            ' Both filled gives the seven-slot layout with all pieces. Only sPart2
                            ' drops sPart3 and its separator. Only sPart3 drops sPart2. Neither
                            ' gives sPart1 alone.
                            If (If(SlotHolder106.Execute(sPart2, "", ResourceReader.ReadInt32(100964) <> 0) = ResourceReader.ReadInt32(100968), 1, 0) = ResourceReader.ReadInt32(100972)) And (If(SlotHolder106.Execute(sPart3, "", ResourceReader.ReadInt32(100976) <> 0) = ResourceReader.ReadInt32(100980), 1, 0) = ResourceReader.ReadInt32(100984)) Then
                                aryParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(100988))
                                aryParts(ResourceReader.ReadInt32(100992)) = sPart1
                                aryParts(ResourceReader.ReadInt32(100996)) = StringTable2.GetString(69574)
                                aryParts(ResourceReader.ReadInt32(101000)) = sPart2
                                aryParts(ResourceReader.ReadInt32(101004)) = StringTable2.GetString(69581)
                                aryParts(ResourceReader.ReadInt32(101008)) = sPart3
                                aryParts(ResourceReader.ReadInt32(101012)) = StringTable2.GetString(69588)
                                aryParts(ResourceReader.ReadInt32(101016)) = sPart4
                                SlotHolder075.Invoke(txtAddress, SharedHolder031.Execute(aryParts))
                            ElseIf (If(SlotHolder106.Execute(sPart2, "", ResourceReader.ReadInt32(101020) <> 0) = ResourceReader.ReadInt32(101024), 1, 0) = ResourceReader.ReadInt32(101028)) And (SlotHolder106.Execute(sPart3, "", ResourceReader.ReadInt32(101032) <> 0) = ResourceReader.ReadInt32(101036)) Then
                                aryParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(101040))
                                aryParts(ResourceReader.ReadInt32(101044)) = sPart1
                                aryParts(ResourceReader.ReadInt32(101048)) = StringTable2.GetString(69574)
                                aryParts(ResourceReader.ReadInt32(101052)) = sPart2
                                aryParts(ResourceReader.ReadInt32(101056)) = StringTable2.GetString(69588)
                                aryParts(ResourceReader.ReadInt32(101060)) = sPart4
                                SlotHolder075.Invoke(txtAddress, SharedHolder031.Execute(aryParts))
                            ElseIf (SlotHolder106.Execute(sPart2, "", ResourceReader.ReadInt32(101064) <> 0) = ResourceReader.ReadInt32(101068)) And (If(SlotHolder106.Execute(sPart3, "", ResourceReader.ReadInt32(101072) <> 0) = ResourceReader.ReadInt32(101076), 1, 0) = ResourceReader.ReadInt32(101080)) Then
                                aryParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(101084))
                                aryParts(ResourceReader.ReadInt32(101088)) = sPart1
                                aryParts(ResourceReader.ReadInt32(101092)) = StringTable2.GetString(69581)
                                aryParts(ResourceReader.ReadInt32(101096)) = sPart3
                                aryParts(ResourceReader.ReadInt32(101100)) = StringTable2.GetString(69588)
                                aryParts(ResourceReader.ReadInt32(101104)) = sPart4
                                SlotHolder075.Invoke(txtAddress, SharedHolder031.Execute(aryParts))
                            Else
                                ' In this fallback sPart4 is dropped as well, so the address shows
                                ' only sPart1.
                                SlotHolder075.Invoke(txtAddress, sPart1)
                            End If
                        Else
                            If (If(SlotHolder106.Execute(sPart2, "", ResourceReader.ReadInt32(101108) <> 0) = ResourceReader.ReadInt32(101112), 1, 0) = ResourceReader.ReadInt32(101116)) And (If(SlotHolder106.Execute(sPart3, "", ResourceReader.ReadInt32(101120) <> 0) = ResourceReader.ReadInt32(101124), 1, 0) = ResourceReader.ReadInt32(101128)) Then
                                aryParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(101132))
                                aryParts(ResourceReader.ReadInt32(101136)) = sPart1
                                aryParts(ResourceReader.ReadInt32(101140)) = StringTable2.GetString(69591)
                                aryParts(ResourceReader.ReadInt32(101144)) = sPart2
                                aryParts(ResourceReader.ReadInt32(101148)) = StringTable2.GetString(69588)
                                aryParts(ResourceReader.ReadInt32(101152)) = sPart3
                                aryParts(ResourceReader.ReadInt32(101156)) = StringTable2.GetString(69588)
                                aryParts(ResourceReader.ReadInt32(101160)) = sPart4
                                SlotHolder075.Invoke(txtAddress, SharedHolder031.Execute(aryParts))
                            ElseIf (If(SlotHolder106.Execute(sPart2, "", ResourceReader.ReadInt32(101164) <> 0) = ResourceReader.ReadInt32(101168), 1, 0) = ResourceReader.ReadInt32(101172)) And (SlotHolder106.Execute(sPart3, "", ResourceReader.ReadInt32(101176) <> 0) = ResourceReader.ReadInt32(101180)) Then
                                aryParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(101184))
                                aryParts(ResourceReader.ReadInt32(101188)) = sPart1
                                aryParts(ResourceReader.ReadInt32(101192)) = StringTable2.GetString(69591)
                                aryParts(ResourceReader.ReadInt32(101196)) = sPart2
                                aryParts(ResourceReader.ReadInt32(101200)) = StringTable2.GetString(69588)
                                aryParts(ResourceReader.ReadInt32(101204)) = sPart4
                                SlotHolder075.Invoke(txtAddress, SharedHolder031.Execute(aryParts))
                            ElseIf (SlotHolder106.Execute(sPart2, "", ResourceReader.ReadInt32(101208) <> 0) = ResourceReader.ReadInt32(101212)) And (If(SlotHolder106.Execute(sPart3, "", ResourceReader.ReadInt32(101216) <> 0) = ResourceReader.ReadInt32(101220), 1, 0) = ResourceReader.ReadInt32(101224)) Then
                                aryParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(101228))
                                aryParts(ResourceReader.ReadInt32(101232)) = sPart1
                                aryParts(ResourceReader.ReadInt32(101236)) = StringTable2.GetString(69588)
                                aryParts(ResourceReader.ReadInt32(101240)) = sPart3
                                aryParts(ResourceReader.ReadInt32(101244)) = StringTable2.GetString(69588)
                                aryParts(ResourceReader.ReadInt32(101248)) = sPart4
                                SlotHolder075.Invoke(txtAddress, SharedHolder031.Execute(aryParts))
                            Else
                                SlotHolder075.Invoke(txtAddress, sPart1)
                            End If
                        End If
                    Else
                        ' Here 69588 goes between every pair of pieces, so empty pieces still
                        ' leave their separators in the address.
                        aryParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(101252))
                        aryParts(ResourceReader.ReadInt32(101256)) = sPart1
                        aryParts(ResourceReader.ReadInt32(101260)) = StringTable2.GetString(69588)
                        aryParts(ResourceReader.ReadInt32(101264)) = sPart2
                        aryParts(ResourceReader.ReadInt32(101268)) = StringTable2.GetString(69588)
                        aryParts(ResourceReader.ReadInt32(101272)) = sPart3
                        aryParts(ResourceReader.ReadInt32(101276)) = StringTable2.GetString(69588)
                        aryParts(ResourceReader.ReadInt32(101280)) = sPart4
                        SlotHolder075.Invoke(txtAddress, SharedHolder031.Execute(aryParts))
                    End If
                End If

                ' Both detail boxes pass an empty first argument to DayHolder, with columns 53590
                ' and 53609 as the second.
                SlotHolder075.Invoke(txtDetail1, DayHolder.Execute("", SelfHolder134.Invoke(Holder08.Invoke(oData, StringTable2.GetString(53590)))))
                SlotHolder075.Invoke(txtDetail2, DayHolder.Execute("", SelfHolder134.Invoke(Holder08.Invoke(oData, StringTable2.GetString(53609)))))

            End While

        Catch exp As Exception
            ' An exception stops the read loop, so controls keep whatever was set before the
            ' failure. The error is recorded, shown through MessageShower, and then cleared, and
            ' the method returns normally.
            ProjectErrorSetter.Invoke(exp)
            MessageShower.Invoke(ExceptionMessageReader.Invoke(exp))
            ProjectErrorClearer.Execute()
        Finally
            ' The reader is closed and the command disposed only when a reader was created. If the
            ' failure happens earlier, for example while opening the connection, the command is
            ' left in DatabaseModule.Command without being disposed here.
            If oData IsNot Nothing Then
                ReaderCloser.Invoke(oData)
                ObjectDisposer.Invoke(DatabaseModule.Command)
            End If
        End Try

    End Sub

#End Region

End Class
