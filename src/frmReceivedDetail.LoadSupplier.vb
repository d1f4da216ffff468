' Clears the seller fields and loads one seller record into this form. The passed value is quoted
' into a SQL string built from stored fragments and run on the connection and command shared
' through DatabaseModule. Each row read overwrites the seller, contact, address and phone boxes,
' so the last row wins. It also sets the address and amount checkboxes. With no rows, the seller
' boxes stay empty, but the contact name, address-line and phone boxes keep their earlier values.
Imports System.Data.OleDb
Imports Support

Partial Public Class frmReceivedDetail
    Inherits System.Windows.Forms.Form

#Region " Other Function "

    Private Sub FillReceivedDetail(Optional ByVal _date As String = "")
        Me.txtSellerCompany.Clear()
        ' The numeric id from a row is kept in Tag, so it is reset here to keep an earlier id from
        ' surviving a search with no match.
        Me.txtSellerCompany.Tag = ""
        Me.txtSellerContact.Clear()
        Me.txtSellerVatNo.Clear()
        Me.txtSellerAddress.Clear()
        Me.txtSellerPhone.Clear()
        Me.txtSellerFax.Clear()
        ' Doubling each single quote keeps the value inside its quoted SQL literal, e.g. O'Neil
        ' becomes O''Neil.
        DatabaseModule.SqlText = StringTable2.GetString(237291) & Replace(_date, "'", "''") & StringTable2.GetString(238157)
        Dim dr As OleDbDataReader = Nothing
        Dim firstPart, secondPart, fourthPart, thirdPart As String
        Try
            DatabaseModule.Command = New OleDbCommand()
            ' The shared connection is opened only when its state equals the stored value;
            ' otherwise it is reused as it is.
            If DatabaseModule.Connection.State = ResourceReader.ReadInt32(118216) Then
                DatabaseModule.Connection.Open()
            End If
            DatabaseModule.Command.Connection = DatabaseModule.Connection
            DatabaseModule.Command.CommandText = DatabaseModule.SqlText
            dr = DatabaseModule.Command.ExecuteReader()
            While dr.Read()
                Me.txtSellerCompany.Text = dr(StringTable2.GetString(232355)).ToString()
                ' Val turns non-numeric text into 0 instead of failing.
                Me.txtSellerCompany.Tag = Val(dr(StringTable2.GetString(232376)).ToString())
                Me.txtSellerVatNo.Text = dr(StringTable2.GetString(232397)).ToString()
                If Trim(dr(StringTable2.GetString(174947)).ToString()) <> "" Then
                    ' Or evaluates every operand, so CBool always runs; text that is not a boolean
                    ' throws and is reported by the Catch below.
                    If dr(StringTable2.GetString(174947)).ToString() = StringTable2.GetString(87779) Or dr(StringTable2.GetString(174947)).ToString() = StringTable2.GetString(87804) Or CBool(dr(StringTable2.GetString(53558)).ToString()) Then
                        Me.txtSellerContact.Text = "" & dr(StringTable2.GetString(232424)).ToString() & StringTable2.GetString(344) & dr(StringTable2.GetString(174947)).ToString() & StringTable2.GetString(24774)
                    Else
                        Me.txtSellerContact.Text = "" & dr(StringTable2.GetString(232424)).ToString() & StringTable2.GetString(87827) & dr(StringTable2.GetString(174947)).ToString() & StringTable2.GetString(24774)
                    End If
                Else
                    Me.txtSellerContact.Text = "" & dr(StringTable2.GetString(232424)).ToString()
                End If
                ' The four trimmed parts feed both the combined address and the separate
                ' address-line boxes further down.
                firstPart = Trim(dr(StringTable2.GetString(53461)).ToString())
                secondPart = Trim(dr(StringTable2.GetString(53476)).ToString())
                thirdPart = Trim(dr(StringTable2.GetString(53512)).ToString())
                fourthPart = Trim(dr(StringTable2.GetString(53573)).ToString())
                ' When the id equals the stored number, the address and checkboxes are left
                ' untouched, so the address box stays cleared.
                If Val(dr(StringTable2.GetString(232376)).ToString()) <> ResourceReader.ReadDouble(118296) Then
                    ' When the boolean field is true, all four parts are joined with one separator
                    ' even when some are blank.
                    If CBool(dr(StringTable2.GetString(53558)).ToString()) = False Then
                        ' CDbl throws on blank or non-numeric text, which also ends in the Catch.
                        If CDbl(dr(StringTable2.GetString(87840)).ToString()) <> ResourceReader.ReadDouble(118312) Then
                            ' An empty middle part drops its separator. For example, second "A"
                            ' and third "" gives first, separator, A, separator, fourth. When both
                            ' middle parts are blank, only the first part is shown.
                            If secondPart <> "" And thirdPart <> "" Then
                                Me.txtSellerAddress.Text = firstPart & StringTable2.GetString(69574) & secondPart & StringTable2.GetString(69581) & thirdPart & StringTable2.GetString(69588) & fourthPart
                            ElseIf secondPart <> "" And thirdPart = "" Then
                                Me.txtSellerAddress.Text = firstPart & StringTable2.GetString(69574) & secondPart & StringTable2.GetString(69588) & fourthPart
                            ElseIf secondPart = "" And thirdPart <> "" Then
                                Me.txtSellerAddress.Text = firstPart & StringTable2.GetString(69581) & thirdPart & StringTable2.GetString(69588) & fourthPart
                            Else
                                Me.txtSellerAddress.Text = firstPart
                            End If
                            ' Any nonzero stored value checks the box.
                            Me.chkAmountFlag.Checked = ResourceReader.ReadInt32(118468) <> 0
                        Else
                            If secondPart <> "" And thirdPart <> "" Then
                                Me.txtSellerAddress.Text = firstPart & StringTable2.GetString(69591) & secondPart & StringTable2.GetString(69588) & thirdPart & StringTable2.GetString(69588) & fourthPart
                            ElseIf secondPart <> "" And thirdPart = "" Then
                                Me.txtSellerAddress.Text = firstPart & StringTable2.GetString(69591) & secondPart & StringTable2.GetString(69588) & fourthPart
                            ElseIf secondPart = "" And thirdPart <> "" Then
                                Me.txtSellerAddress.Text = firstPart & StringTable2.GetString(69588) & thirdPart & StringTable2.GetString(69588) & fourthPart
                            Else
                                Me.txtSellerAddress.Text = firstPart
                            End If
                            Me.chkAmountFlag.Checked = ResourceReader.ReadInt32(118616) <> 0
                        End If
                        ' Both address flags are set the same way, whichever separator style was
                        ' used.
                        Me.chkAddressFlag1.Checked = ResourceReader.ReadInt32(118620) <> 0
                        Me.chkAddressFlag2.Checked = ResourceReader.ReadInt32(118624) <> 0
                    Else
                        Me.txtSellerAddress.Text = firstPart & StringTable2.GetString(69588) & secondPart & StringTable2.GetString(69588) & thirdPart & StringTable2.GetString(69588) & fourthPart
                        Me.chkAddressFlag1.Checked = ResourceReader.ReadInt32(118660) <> 0
                        Me.chkAddressFlag2.Checked = ResourceReader.ReadInt32(118664) <> 0
                    End If
                End If
                Me.txtSellerPhone.Text = dr(StringTable2.GetString(53590)).ToString()
                Me.txtSellerFax.Text = dr(StringTable2.GetString(53609)).ToString()
                ' Unlike the contact box, this shows the raw name without any appended text.
                Me.txtContactName.Text = "" & dr(StringTable2.GetString(232424)).ToString()
                Me.txtAddressLine1.Text = firstPart
                Me.txtAddressLine2.Text = secondPart
                Me.txtAddressLine3.Text = thirdPart
                Me.txtAddressLine4.Text = fourthPart
                ' The phone is trimmed here but copied untrimmed into the seller phone box above.
                Me.txtPhoneNo.Text = Trim(dr(StringTable2.GetString(53590)).ToString())
            End While
        Catch ex As Exception
            ' Fields filled before the error keep their values.
            MessageBox.Show(ex.Message)
        Finally
            ' Only the reader is closed; the shared connection stays open for other users of
            ' DatabaseModule.
            If dr IsNot Nothing Then dr.Close()
            DatabaseModule.Command.Dispose()
        End Try
    End Sub

#End Region

End Class
