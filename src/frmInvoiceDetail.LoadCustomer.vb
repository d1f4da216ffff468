Partial Public Class frmInvoiceDetail
    Inherits System.Windows.Forms.Form

    Private Sub LoadInvoiceDetail(Optional ByVal invoiceNo As String = "")
        ' Each field is passed through TextResetter before the query runs, so if the query fails
        ' or returns no row, these boxes keep whatever that call left in them rather than values
        ' from an earlier invoice.
        Support.TextResetter.Invoke(_invoiceIdTextBox)
        ' The Tag of _invoiceIdTextBox is cleared alongside its text. Inside the row loop the Tag
        ' is set again from column 14184 as a converted number.
        Support.ControlTagSetter.Invoke(_invoiceIdTextBox, "")

        Support.TextResetter.Invoke(_customerNameTextBox)
        Support.TextResetter.Invoke(txtDate)
        Support.TextResetter.Invoke(_addressTextBox)
        Support.TextResetter.Invoke(_telephoneTextBox)
        Support.TextResetter.Invoke(txtMobile)

        ' The query text is stored in the shared DatabaseModule.SqlText, which RecordToScreen also
        ' overwrites. The "?" passed here is the same placeholder string that the parameter added
        ' below is named with.
        Support.DatabaseModule.SqlText = Support.InstanceHolder095.Execute(Support.StringTable2.GetString(124561), "?", Support.StringTable2.GetString(90057))

        ' Starting at Nothing lets the Catch tell whether the failure came before the reader was
        ' assigned.
        Dim reader As OleDb.OleDbDataReader = Nothing
        Dim line1, line2, line4, line3 As String

        Try
            ' The new command replaces whatever DatabaseModule.Command held before. Other code
            ' using that shared field sees this one until it is disposed below.
            Support.DatabaseModule.Command = Support.OleDbCommandFactory.Invoke()
            Dim parts As String()
            ' The shared connection is opened only when its state equals the number read from
            ' ResourceReader. This method never closes it.
            If Support.ConnectionStateReader.Invoke(Support.DatabaseModule.Connection) = Support.ResourceReader.ReadInt32(68856) Then
                Support.ConnectionOpener.Invoke(Support.DatabaseModule.Connection)
            End If
            Support.CommandConnectionSetter.Invoke(Support.DatabaseModule.Command, Support.DatabaseModule.Connection)
            Support.CommandTextSetter.Invoke(Support.DatabaseModule.Command, Support.DatabaseModule.SqlText)
            ' OleDb binds "?" parameters by position, not by name. When invoiceNo is omitted, the
            ' query runs with an empty string as its only parameter value.
            Support.DatabaseModule.Command.Parameters.AddWithValue("?", invoiceNo)
            reader = Support.CommandReaderExecutor.Invoke(Support.DatabaseModule.Command)
            ' Every returned row writes to the same controls. With several rows, the last row's
            ' values are the ones left on screen. With none, the boxes stay as reset above.
            Do While Support.DataReaderAdvancer.Invoke(reader)
                ' Column 14163 goes into _invoiceIdTextBox here, while column 14184 goes into its
                ' Tag on the next line. Column 14184 is also what the address block below tests.
                Support.SlotHolder075.Invoke(_invoiceIdTextBox, Support.SelfHolder134.Invoke(Support.Holder08.Invoke(reader, Support.StringTable2.GetString(14163))))
                Support.ControlTagSetter.Invoke(_invoiceIdTextBox, Support.ValueToDoubleConverter.Invoke(Support.SelfHolder134.Invoke(Support.Holder08.Invoke(reader, Support.StringTable2.GetString(14184)))))
                Support.SlotHolder075.Invoke(txtDate, Support.SelfHolder134.Invoke(Support.Holder08.Invoke(reader, Support.StringTable2.GetString(32563))))

                ' This reuses the column ids that RecordToScreen uses for its bill-to text: 32635
                ' and 27406, the matches 87779 and 87804, and flag 53558. The outer test turns
                ' SlotHolder106's result on column 32635 into 1 or 0 and compares that with a
                ' stored number.
                If If(Support.SlotHolder106.Execute(Support.SelfHolder042.Execute(Support.SelfHolder134.Invoke(Support.Holder08.Invoke(reader, Support.StringTable2.GetString(32635)))), "", Support.ResourceReader.ReadInt32(68860) <> 0) = Support.ResourceReader.ReadInt32(68864), 1, 0) = Support.ResourceReader.ReadInt32(68868) Then
                    ' The inner test is an Or of three things: two SlotHolder106 checks of column
                    ' 32635 against the fixed strings 87779 and 87804, and the flag in column
                    ' 53558. The flag is the one that also picks the address layout below.
                    If Support.SlotHolder106.Execute(Support.SelfHolder134.Invoke(Support.Holder08.Invoke(reader, Support.StringTable2.GetString(32635))), Support.StringTable2.GetString(87779), Support.ResourceReader.ReadInt32(68872) <> 0) = Support.ResourceReader.ReadInt32(68876) Or Support.SlotHolder106.Execute(Support.SelfHolder134.Invoke(Support.Holder08.Invoke(reader, Support.StringTable2.GetString(32635))), Support.StringTable2.GetString(87804), Support.ResourceReader.ReadInt32(68880) <> 0) = Support.ResourceReader.ReadInt32(68884) Or Support.TextToBooleanConverter.Invoke(Support.SelfHolder134.Invoke(Support.Holder08.Invoke(reader, Support.StringTable2.GetString(53558)))) Then
                        ' Both sub-branches write five pieces into parts, in the same order
                        ' RecordToScreen concatenates them: "", column 27406, a separator, column
                        ' 32635, then 24774. Only the middle separator differs, 344 here and 87827
                        ' below. SharedHolder031 receives the array.
                        parts = Support.StringArrayFactory.CreateStringArray(Support.ResourceReader.ReadInt32(68888))
                        parts(Support.ResourceReader.ReadInt32(68892)) = ""
                        parts(Support.ResourceReader.ReadInt32(68896)) = Support.SelfHolder134.Invoke(Support.Holder08.Invoke(reader, Support.StringTable2.GetString(27406)))
                        parts(Support.ResourceReader.ReadInt32(68900)) = Support.StringTable2.GetString(344)
                        parts(Support.ResourceReader.ReadInt32(68904)) = Support.SelfHolder134.Invoke(Support.Holder08.Invoke(reader, Support.StringTable2.GetString(32635)))
                        parts(Support.ResourceReader.ReadInt32(68908)) = Support.StringTable2.GetString(24774)
                        Support.SlotHolder075.Invoke(_customerNameTextBox, Support.SharedHolder031.Execute(parts))
                    Else
                        parts = Support.StringArrayFactory.CreateStringArray(Support.ResourceReader.ReadInt32(68912))
                        parts(Support.ResourceReader.ReadInt32(68916)) = ""
                        parts(Support.ResourceReader.ReadInt32(68920)) = Support.SelfHolder134.Invoke(Support.Holder08.Invoke(reader, Support.StringTable2.GetString(27406)))
                        parts(Support.ResourceReader.ReadInt32(68924)) = Support.StringTable2.GetString(87827)
                        parts(Support.ResourceReader.ReadInt32(68928)) = Support.SelfHolder134.Invoke(Support.Holder08.Invoke(reader, Support.StringTable2.GetString(32635)))
                        parts(Support.ResourceReader.ReadInt32(68932)) = Support.StringTable2.GetString(24774)
                        Support.SlotHolder075.Invoke(_customerNameTextBox, Support.SharedHolder031.Execute(parts))
                    End If
                Else
                    ' When the outer test fails, only column 27406 is passed through DayHolder,
                    ' with no separator or column 32635.
                    Support.SlotHolder075.Invoke(_customerNameTextBox, Support.DayHolder.Execute("", Support.SelfHolder134.Invoke(Support.Holder08.Invoke(reader, Support.StringTable2.GetString(27406)))))
                End If

                ' line1 to line4 come from columns 53461, 53476, 53512 and 53573. That is the same
                ' order RecordToScreen reads into I_strA, I_strB, I_strD and I_strC, so line3
                ' holds column 53512 and line4 holds column 53573.
                line1 = Support.SelfHolder042.Execute(Support.SelfHolder134.Invoke(Support.Holder08.Invoke(reader, Support.StringTable2.GetString(53461))))
                line2 = Support.SelfHolder042.Execute(Support.SelfHolder134.Invoke(Support.Holder08.Invoke(reader, Support.StringTable2.GetString(53476))))
                line3 = Support.SelfHolder042.Execute(Support.SelfHolder134.Invoke(Support.Holder08.Invoke(reader, Support.StringTable2.GetString(53512))))
                line4 = Support.SelfHolder042.Execute(Support.SelfHolder134.Invoke(Support.Holder08.Invoke(reader, Support.StringTable2.GetString(53573))))

                ' Column 14184 is passed through LeadingNumberParser and compared with a stored
                ' double. When this test does not pass, _addressTextBox, pnlAddress, btnEdit and
                ' btnDelete are all left untouched for this row.
                If If(Support.LeadingNumberParser.Invoke(Support.SelfHolder134.Invoke(Support.Holder08.Invoke(reader, Support.StringTable2.GetString(14184)))) = Support.ResourceReader.ReadDouble(68936), 1, 0) = Support.ResourceReader.ReadInt32(68944) Then
                    ' This branches on flag column 53558 through a 1/0 comparison with a stored
                    ' number. The Else branch joins all four lines with separator 69588, which is
                    ' the shape RecordToScreen uses when that flag is clear.
                    If If(Support.TextToBooleanConverter.Invoke(Support.SelfHolder134.Invoke(Support.Holder08.Invoke(reader, Support.StringTable2.GetString(53558)))), 1, 0) = Support.ResourceReader.ReadInt32(68948) Then
                        ' Column 87840 is the format column RecordToScreen compares with zero. The
                        ' two sub-branches use the same separator sets as its two cases:
                        ' 69574/69581/69588 here, and 69591/69588 in the Else.
                        If If(Support.LeadingNumberParser.Invoke(Support.SelfHolder134.Invoke(Support.Holder08.Invoke(reader, Support.StringTable2.GetString(87840)))) = Support.ResourceReader.ReadDouble(68952), 1, 0) = Support.ResourceReader.ReadInt32(68960) Then
                            ' line2 and line3 are each tested against "" through SlotHolder106, in
                            ' four combinations. The result is a seven-piece join, one of two
                            ' five-piece joins that leave out line3 or line2, or line1 alone.
                            ' These are the same shapes RecordToScreen builds from I_strB and
                            ' I_strD.
                            If If(Support.SlotHolder106.Execute(line2, "", Support.ResourceReader.ReadInt32(68964) <> 0) = Support.ResourceReader.ReadInt32(68968), 1, 0) = Support.ResourceReader.ReadInt32(68972) And If(Support.SlotHolder106.Execute(line3, "", Support.ResourceReader.ReadInt32(68976) <> 0) = Support.ResourceReader.ReadInt32(68980), 1, 0) = Support.ResourceReader.ReadInt32(68984) Then
                                ' The array size and every index come from ResourceReader. Seven
                                ' pieces are written here: line1, 69574, line2, 69581, line3,
                                ' 69588, line4.
                                parts = Support.StringArrayFactory.CreateStringArray(Support.ResourceReader.ReadInt32(68988))
                                parts(Support.ResourceReader.ReadInt32(68992)) = line1
                                parts(Support.ResourceReader.ReadInt32(68996)) = Support.StringTable2.GetString(69574)
                                parts(Support.ResourceReader.ReadInt32(69000)) = line2
                                parts(Support.ResourceReader.ReadInt32(69004)) = Support.StringTable2.GetString(69581)
                                parts(Support.ResourceReader.ReadInt32(69008)) = line3
                                parts(Support.ResourceReader.ReadInt32(69012)) = Support.StringTable2.GetString(69588)
                                parts(Support.ResourceReader.ReadInt32(69016)) = line4
                                Support.SlotHolder075.Invoke(_addressTextBox, Support.SharedHolder031.Execute(parts))
                            ElseIf If(Support.SlotHolder106.Execute(line2, "", Support.ResourceReader.ReadInt32(69020) <> 0) = Support.ResourceReader.ReadInt32(69024), 1, 0) = Support.ResourceReader.ReadInt32(69028) And Support.SlotHolder106.Execute(line3, "", Support.ResourceReader.ReadInt32(69032) <> 0) = Support.ResourceReader.ReadInt32(69036) Then
                                parts = Support.StringArrayFactory.CreateStringArray(Support.ResourceReader.ReadInt32(69040))
                                parts(Support.ResourceReader.ReadInt32(69044)) = line1
                                parts(Support.ResourceReader.ReadInt32(69048)) = Support.StringTable2.GetString(69574)
                                parts(Support.ResourceReader.ReadInt32(69052)) = line2
                                parts(Support.ResourceReader.ReadInt32(69056)) = Support.StringTable2.GetString(69588)
                                parts(Support.ResourceReader.ReadInt32(69060)) = line4
                                Support.SlotHolder075.Invoke(_addressTextBox, Support.SharedHolder031.Execute(parts))
                            ElseIf Support.SlotHolder106.Execute(line2, "", Support.ResourceReader.ReadInt32(69064) <> 0) = Support.ResourceReader.ReadInt32(69068) And If(Support.SlotHolder106.Execute(line3, "", Support.ResourceReader.ReadInt32(69072) <> 0) = Support.ResourceReader.ReadInt32(69076), 1, 0) = Support.ResourceReader.ReadInt32(69080) Then
                                parts = Support.StringArrayFactory.CreateStringArray(Support.ResourceReader.ReadInt32(69084))
                                parts(Support.ResourceReader.ReadInt32(69088)) = line1
                                parts(Support.ResourceReader.ReadInt32(69092)) = Support.StringTable2.GetString(69581)
                                parts(Support.ResourceReader.ReadInt32(69096)) = line3
                                parts(Support.ResourceReader.ReadInt32(69100)) = Support.StringTable2.GetString(69588)
                                parts(Support.ResourceReader.ReadInt32(69104)) = line4
                                Support.SlotHolder075.Invoke(_addressTextBox, Support.SharedHolder031.Execute(parts))
                            Else
                                ' This is the fallback when none of the three combinations match:
                                ' only line1 is used and lines two to four are dropped.
                                Support.SlotHolder075.Invoke(_addressTextBox, line1)
                            End If
                            ' pnlAddress visibility is set in both sub-branches, from different
                            ' stored values. The outer Else branch for flag 53558 never changes
                            ' it.
                            Support.ControlVisibilitySetter.Invoke(pnlAddress, Support.ResourceReader.ReadInt32(69108) <> 0)
                        Else
                            ' This mirrors the block above but uses separator 69591 after line1
                            ' and 69588 between the rest, matching RecordToScreen's non-zero
                            ' format case.
                            If If(Support.SlotHolder106.Execute(line2, "", Support.ResourceReader.ReadInt32(69112) <> 0) = Support.ResourceReader.ReadInt32(69116), 1, 0) = Support.ResourceReader.ReadInt32(69120) And If(Support.SlotHolder106.Execute(line3, "", Support.ResourceReader.ReadInt32(69124) <> 0) = Support.ResourceReader.ReadInt32(69128), 1, 0) = Support.ResourceReader.ReadInt32(69132) Then
                                parts = Support.StringArrayFactory.CreateStringArray(Support.ResourceReader.ReadInt32(69136))
                                parts(Support.ResourceReader.ReadInt32(69140)) = line1
                                parts(Support.ResourceReader.ReadInt32(69144)) = Support.StringTable2.GetString(69591)
                                parts(Support.ResourceReader.ReadInt32(69148)) = line2
                                parts(Support.ResourceReader.ReadInt32(69152)) = Support.StringTable2.GetString(69588)
                                parts(Support.ResourceReader.ReadInt32(69156)) = line3
                                parts(Support.ResourceReader.ReadInt32(69160)) = Support.StringTable2.GetString(69588)
                                parts(Support.ResourceReader.ReadInt32(69164)) = line4
                                Support.SlotHolder075.Invoke(_addressTextBox, Support.SharedHolder031.Execute(parts))
                            ElseIf If(Support.SlotHolder106.Execute(line2, "", Support.ResourceReader.ReadInt32(69168) <> 0) = Support.ResourceReader.ReadInt32(69172), 1, 0) = Support.ResourceReader.ReadInt32(69176) And Support.SlotHolder106.Execute(line3, "", Support.ResourceReader.ReadInt32(69180) <> 0) = Support.ResourceReader.ReadInt32(69184) Then
                                parts = Support.StringArrayFactory.CreateStringArray(Support.ResourceReader.ReadInt32(69188))
                                parts(Support.ResourceReader.ReadInt32(69192)) = line1
                                parts(Support.ResourceReader.ReadInt32(69196)) = Support.StringTable2.GetString(69591)
                                parts(Support.ResourceReader.ReadInt32(69200)) = line2
                                parts(Support.ResourceReader.ReadInt32(69204)) = Support.StringTable2.GetString(69588)
                                parts(Support.ResourceReader.ReadInt32(69208)) = line4
                                Support.SlotHolder075.Invoke(_addressTextBox, Support.SharedHolder031.Execute(parts))
                            ElseIf Support.SlotHolder106.Execute(line2, "", Support.ResourceReader.ReadInt32(69212) <> 0) = Support.ResourceReader.ReadInt32(69216) And If(Support.SlotHolder106.Execute(line3, "", Support.ResourceReader.ReadInt32(69220) <> 0) = Support.ResourceReader.ReadInt32(69224), 1, 0) = Support.ResourceReader.ReadInt32(69228) Then
                                ' When only line3 passes, the separator after line1 is 69588
                                ' rather than 69591, as in RecordToScreen's matching case.
                                parts = Support.StringArrayFactory.CreateStringArray(Support.ResourceReader.ReadInt32(69232))
                                parts(Support.ResourceReader.ReadInt32(69236)) = line1
                                parts(Support.ResourceReader.ReadInt32(69240)) = Support.StringTable2.GetString(69588)
                                parts(Support.ResourceReader.ReadInt32(69244)) = line3
                                parts(Support.ResourceReader.ReadInt32(69248)) = Support.StringTable2.GetString(69588)
                                parts(Support.ResourceReader.ReadInt32(69252)) = line4
                                Support.SlotHolder075.Invoke(_addressTextBox, Support.SharedHolder031.Execute(parts))
                            Else
                                Support.SlotHolder075.Invoke(_addressTextBox, line1)
                            End If
                            Support.ControlVisibilitySetter.Invoke(pnlAddress, Support.ResourceReader.ReadInt32(69256) <> 0)
                        End If
                        ' btnEdit and btnDelete visibility are set only inside the column 14184
                        ' test. Each branch of the flag test reads its own stored values for them.
                        Support.ControlVisibilitySetter.Invoke(btnEdit, Support.ResourceReader.ReadInt32(69260) <> 0)
                        Support.ControlVisibilitySetter.Invoke(btnDelete, Support.ResourceReader.ReadInt32(69264) <> 0)
                    Else
                        ' Here all seven pieces are always written, even when a line is blank, so
                        ' adjacent 69588 separators can appear together.
                        parts = Support.StringArrayFactory.CreateStringArray(Support.ResourceReader.ReadInt32(69268))
                        parts(Support.ResourceReader.ReadInt32(69272)) = line1
                        parts(Support.ResourceReader.ReadInt32(69276)) = Support.StringTable2.GetString(69588)
                        parts(Support.ResourceReader.ReadInt32(69280)) = line2
                        parts(Support.ResourceReader.ReadInt32(69284)) = Support.StringTable2.GetString(69588)
                        parts(Support.ResourceReader.ReadInt32(69288)) = line3
                        parts(Support.ResourceReader.ReadInt32(69292)) = Support.StringTable2.GetString(69588)
                        parts(Support.ResourceReader.ReadInt32(69296)) = line4
                        Support.SlotHolder075.Invoke(_addressTextBox, Support.SharedHolder031.Execute(parts))
                        Support.ControlVisibilitySetter.Invoke(btnEdit, Support.ResourceReader.ReadInt32(69300) <> 0)
                        Support.ControlVisibilitySetter.Invoke(btnDelete, Support.ResourceReader.ReadInt32(69304) <> 0)
                    End If
                End If

                ' These fields are filled on every row regardless of the address tests above.
                Support.SlotHolder075.Invoke(_telephoneTextBox, Support.SelfHolder134.Invoke(Support.Holder08.Invoke(reader, Support.StringTable2.GetString(53590))))
                Support.SlotHolder075.Invoke(txtMobile, Support.SelfHolder134.Invoke(Support.Holder08.Invoke(reader, Support.StringTable2.GetString(53609))))
                ' This uses the same expression as the fallback branch of the customer-name block
                ' above. It runs later in the same iteration, so its value is the one left in
                ' _customerNameTextBox.
                Support.SlotHolder075.Invoke(_customerNameTextBox, Support.DayHolder.Execute("", Support.SelfHolder134.Invoke(Support.Holder08.Invoke(reader, Support.StringTable2.GetString(27406)))))
                ' Given how the lines were read, txtAddressLine3 receives column 53512 and
                ' txtAddressLine4 receives column 53573.
                Support.SlotHolder075.Invoke(txtAddressLine1, line1)
                Support.SlotHolder075.Invoke(txtAddressLine2, line2)
                Support.SlotHolder075.Invoke(txtAddressLine3, line3)
                Support.SlotHolder075.Invoke(txtAddressLine4, line4)
                ' txtPhoneNo gets column 53590 after passing it through SelfHolder042.
                ' _telephoneTextBox got the same column without that step.
                Support.SlotHolder075.Invoke(txtPhoneNo, Support.SelfHolder042.Execute(Support.SelfHolder134.Invoke(Support.Holder08.Invoke(reader, Support.StringTable2.GetString(53590)))))
            Loop
            ' The reader is closed and the command disposed only when the loop finishes without an
            ' exception. On the failure path, only the reader is closed, in the Catch.
            Support.ReaderCloser.Invoke(reader)
            Support.ObjectDisposer.Invoke(Support.DatabaseModule.Command)
        Catch ex As Exception
            ' The Nothing test covers exceptions raised before the reader was assigned, such as
            ' while opening the connection or executing the command.
            If reader IsNot Nothing AndAlso Not reader.IsClosed Then
                reader.Close()
            End If
            ' The exception is shown and not rethrown. The caller carries on, and any fields
            ' written before the failure keep their new values.
            Support.MessageShower.Invoke(Support.ExceptionMessageReader.Invoke(ex))
        End Try
    End Sub

End Class
