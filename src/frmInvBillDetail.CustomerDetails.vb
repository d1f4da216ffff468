' Fills the customer fields of the bill detail form from one database lookup keyed by a company
' name. LoadBillDetail2 clears the fields, builds a query from string-table fragments around the
' given name, and reads it through the shared DatabaseModule connection and command. Each row read
' overwrites the fields, so when several rows match, the last row's values remain. The address and
' identifier texts are assembled from several columns, with separators chosen by the values of
' other columns.
Imports System.Data.OleDb
Imports Support

Partial Public Class frmInvBillDetail
    Inherits System.Windows.Forms.Form

#Region "Methodes"

    Private Sub LoadBillDetail2(Optional ByVal ResonSocial As String = "")

        ' Clearing first means that if no row matches, or the query fails early, the fields stay
        ' empty and the Tag holds an empty string rather than a number.
        tbCodeClient.Clear()
        tbCodeClient.Tag = ""
        tbAdress.Clear()
        tbNumAdd.Clear()
        tbIdentif.Clear()
        tbCodeTva.Clear()
        tbIce.Clear()

        ' Single quotes in the name are doubled so the value stays inside the SQL string literal;
        ' with the default empty name, the literal is empty.
        DatabaseModule.SqlText = StringTable2.GetString(89191) & Replace(ResonSocial, "'", "''") & StringTable2.GetString(90057)
        Dim dtr As OleDbDataReader = Nothing
        Try
            DatabaseModule.Command = New OleDbCommand
            ' The shared connection is opened only when closed and is never closed here, so it
            ' stays open for later callers.
            If DatabaseModule.Connection.State = ConnectionState.Closed Then
                DatabaseModule.Connection.Open()
            End If
            DatabaseModule.Command.Connection = DatabaseModule.Connection
            DatabaseModule.Command.CommandText = DatabaseModule.SqlText
            dtr = DatabaseModule.Command.ExecuteReader
            While (dtr.Read())
                tbCodeClient.Text = dtr(StringTable2.GetString(14163))
                ' The Tag keeps the numeric form from Val, so a value such as "12A" gives 12 and a
                ' non-numeric value gives 0.
                tbCodeClient.Tag = Val(CType(dtr(StringTable2.GetString(14184)), String))
                tbNumAdd.Text = dtr(StringTable2.GetString(32563))
                tbAdress.Text = dtr(StringTable2.GetString(27406))
                ' The extra column is appended to the address only when it is not blank; the
                ' separator depends on whether it equals one of two fixed values or another column
                ' is empty.
                If Trim(CType(dtr(StringTable2.GetString(32635)), String)) <> "" Then
                    If CType(dtr(StringTable2.GetString(32635)), String) = StringTable2.GetString(87779) Or CType(dtr(StringTable2.GetString(32635)), String) = StringTable2.GetString(87804) Or String.IsNullOrEmpty(CType(dtr(StringTable2.GetString(53558)), String)) Then
                        tbAdress.Text = "" & CType(dtr(StringTable2.GetString(27406)), String) & StringTable2.GetString(344) & CType(dtr(StringTable2.GetString(32635)), String) & StringTable2.GetString(24774)
                    Else
                        tbAdress.Text = "" & CType(dtr(StringTable2.GetString(27406)), String) & StringTable2.GetString(87827) & CType(dtr(StringTable2.GetString(32635)), String) & StringTable2.GetString(24774)
                    End If
                Else
                    tbAdress.Text = "" & CType(dtr(StringTable2.GetString(27406)), String)
                End If
                Dim Cin As String = Trim(CType(dtr(StringTable2.GetString(53461)), String))
                Dim Identif As String = Trim(CType(dtr(StringTable2.GetString(53476)), String))
                Dim Tp As String = Trim(CType(dtr(StringTable2.GetString(53512)), String))
                Dim Ice As String = Trim(CType(dtr(StringTable2.GetString(53573)), String))
                ' The identifier text is built only when this numeric code is nonzero; otherwise
                ' tbIdentif stays cleared.
                If Val(CType(dtr(StringTable2.GetString(14184)), String)) <> 0 Then
                    If Not String.IsNullOrEmpty(CType(dtr(StringTable2.GetString(53558)), String)) Then
                        ' A nonzero flag selects the first separator set; in both sets, each
                        ' branch leaves out the blank parts. For example, if Identif is "" and Tp
                        ' is "X", the result is Cin, a separator, X, a separator, then Ice.
                        If Val(CType(dtr(StringTable2.GetString(87840)), String)) <> 0 Then
                            If Identif <> "" And Tp <> "" Then
                                tbIdentif.Text = Cin & StringTable2.GetString(69574) & Identif & StringTable2.GetString(69581) & Tp & StringTable2.GetString(69588) & Ice
                            ElseIf Identif <> "" And Tp = "" Then
                                tbIdentif.Text = Cin & StringTable2.GetString(69574) & Identif & StringTable2.GetString(69588) & Ice
                            ElseIf Identif = "" And Tp <> "" Then
                                tbIdentif.Text = Cin & StringTable2.GetString(69581) & Tp & StringTable2.GetString(69588) & Ice
                            Else
                                tbIdentif.Text = Cin
                            End If
                        Else
                            If Identif <> "" And Tp <> "" Then
                                tbIdentif.Text = Cin & StringTable2.GetString(69591) & Identif & StringTable2.GetString(69588) & Tp & StringTable2.GetString(69588) & Ice
                            ElseIf Identif <> "" And Tp = "" Then
                                tbIdentif.Text = Cin & StringTable2.GetString(69591) & Identif & StringTable2.GetString(69588) & Ice
                            ElseIf Identif = "" And Tp <> "" Then
                                tbIdentif.Text = Cin & StringTable2.GetString(69588) & Tp & StringTable2.GetString(69588) & Ice
                            Else
                                tbIdentif.Text = Cin
                            End If
                        End If
                    Else
                        ' When that column is empty, all four parts are joined with the same
                        ' separator, even if some of them are blank.
                        tbIdentif.Text = Cin & StringTable2.GetString(69588) & Identif & StringTable2.GetString(69588) & Tp & StringTable2.GetString(69588) & Ice
                    End If
                End If
                tbCodeTva.Text = dtr(StringTable2.GetString(53590))
                tbIce.Text = dtr(StringTable2.GetString(53609))
            End While
        Catch ex As Exception
            ' The error is shown but not rethrown, so the fields keep whatever was set before the
            ' failure.
            MessageBox.Show(ex.Message)
        Finally
            ' The reader is closed before the command is disposed; the connection is left as it
            ' is.
            If dtr IsNot Nothing Then dtr.Close()
            DatabaseModule.Command.Dispose()
        End Try
    End Sub
#End Region

End Class
