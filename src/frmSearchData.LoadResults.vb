Imports System.Data.OleDb
Imports Support

Partial Public Class frmSearchData
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds a query from the shared DatabaseModule.Caption, loads its rows into dgvMain and sets
    ''' that grid's columns for the same caption. With GetRows False (the refresh button's call),
    ''' the query gets the caption's fixed ending. With GetRows True, the search text is joined into
    ''' the query as a filter.
    ''' </summary>
    Private Sub LoadSearchResults(Optional ByVal GetRows As Boolean = False)
        Dim reader As OleDbDataReader = Nothing

        ' This skips everything only when GetRows is True and the search box holds nothing but
        ' spaces. In that case the grid, the count label and the box are all left as they were. A
        ' refresh runs whatever the box holds.
        If Not (GetRows And Trim(mtxSearchValue.Text) = "") Then
            ' Each apostrophe is doubled before the text is joined into the SQL text, so O'Neil
            ' becomes O''Neil inside a quoted literal.
            Dim SearchValue As String = Replace(mtxSearchValue.Text, "'", "''")

            ' No Case Else exists here. If the caption matches none of these cases, SqlText keeps
            ' the last query built and that query runs again.
            Select Case DatabaseModule.Caption
                Case StringTable2.GetString(198675), StringTable2.GetString(257329)
                    DatabaseModule.SqlText = StringTable2.GetString(257561)
                    If GetRows Then
                        ' The same escaped value is placed twice, between three fixed pieces of
                        ' text.
                        DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(8593) & SearchValue & StringTable2.GetString(8709) & SearchValue & StringTable2.GetString(8835)
                    Else
                        DatabaseModule.SqlText &= StringTable2.GetString(8925)
                    End If

                Case StringTable2.GetString(257360)
                    DatabaseModule.SqlText = StringTable2.GetString(257791)
                    If GetRows Then
                        ' This caption's filter places the escaped value ten times, once after
                        ' each fixed piece, and ends with one closing piece.
                        DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(258565) & SearchValue & _
                            StringTable2.GetString(28785) & SearchValue & _
                            StringTable2.GetString(28848) & SearchValue & _
                            StringTable2.GetString(37719) & SearchValue & _
                            StringTable2.GetString(37770) & SearchValue & _
                            StringTable2.GetString(37819) & SearchValue & _
                            StringTable2.GetString(37880) & SearchValue & _
                            StringTable2.GetString(37933) & SearchValue & _
                            StringTable2.GetString(37988) & SearchValue & _
                            StringTable2.GetString(28968) & SearchValue & _
                            StringTable2.GetString(258674)
                    Else
                        DatabaseModule.SqlText &= StringTable2.GetString(258753)
                    End If

                Case StringTable2.GetString(257412)
                    DatabaseModule.SqlText = StringTable2.GetString(258874)
                    If GetRows Then
                        DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(259074) & SearchValue & StringTable2.GetString(243039) & SearchValue & StringTable2.GetString(259133)
                    Else
                        DatabaseModule.SqlText &= StringTable2.GetString(259180)
                    End If

                Case StringTable2.GetString(257472)
                    DatabaseModule.SqlText = StringTable2.GetString(259223)
                    If GetRows Then
                        DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(259423) & SearchValue & StringTable2.GetString(76946) & SearchValue & StringTable2.GetString(259482)
                    Else
                        DatabaseModule.SqlText &= StringTable2.GetString(77669)
                    End If

                Case StringTable2.GetString(24949)
                    DatabaseModule.SqlText = StringTable2.GetString(259529)
                    If GetRows Then
                        DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(259673) & SearchValue & StringTable2.GetString(259724) & SearchValue & StringTable2.GetString(259777)
                    Else
                        DatabaseModule.SqlText &= StringTable2.GetString(259816)
                    End If
            End Select

            Try
                ' Only the Closed state opens the shared connection. It is left open afterwards
                ' for other users of DatabaseModule.
                If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
                ' A new command replaces DatabaseModule.Command on each search, so any earlier
                ' command held there is no longer reachable through it.
                DatabaseModule.Command = New OleDbCommand(DatabaseModule.SqlText, DatabaseModule.Connection)
                reader = DatabaseModule.Command.ExecuteReader()
                DatabaseModule.Table = New DataTable
                ' Load copies every row from the reader into the new table before the grid is
                ' bound to it.
                DatabaseModule.Table.Load(reader)
                dgvMain.DataSource = DatabaseModule.Table

                With dgvMain
                    ' This second Select on the same caption assumes that the query above produced
                    ' columns with these names or positions. A column name or index missing from
                    ' the result throws, and the Catch below reports it.
                    Select Case DatabaseModule.Caption
                        Case StringTable2.GetString(198675), StringTable2.GetString(257329)
                            ' A column is hidden when the stored integer is 0 and shown for any
                            ' other value.
                            .Columns(StringTable2.GetString(8966)).Visible = ResourceReader.ReadInt32(130192) <> 0
                            .Columns(StringTable2.GetString(8985)).HeaderText = StringTable2.GetString(9336)
                            ' The width uses integer division on the grid's current width. With a
                            ' width of 600 and stored values 3 and 20, the result is 600 \ 3 - 20
                            ' = 180. The next column adds its second value instead of subtracting
                            ' it.
                            .Columns(StringTable2.GetString(8985)).Width = dgvMain.Width \ ResourceReader.ReadInt32(130196) - ResourceReader.ReadInt32(130200)
                            .Columns(StringTable2.GetString(9004)).HeaderText = StringTable2.GetString(259851)
                            .Columns(StringTable2.GetString(9004)).Width = dgvMain.Width \ ResourceReader.ReadInt32(130204) + ResourceReader.ReadInt32(130208)
                            With .Columns(StringTable2.GetString(9027))
                                ' Both alignments are stored integers cast to
                                ' DataGridViewContentAlignment, so the stored value must be a
                                ' member of that enum.
                                .DefaultCellStyle.Alignment = CType(ResourceReader.ReadInt32(130212), DataGridViewContentAlignment)
                                .HeaderCell.Style.Alignment = CType(ResourceReader.ReadInt32(130216), DataGridViewContentAlignment)
                                .HeaderText = StringTable2.GetString(259878)
                                .Width = dgvMain.Width \ ResourceReader.ReadInt32(130220) - ResourceReader.ReadInt32(130224)
                                .DefaultCellStyle.Format = StringTable2.GetString(27601)
                            End With

                        Case StringTable2.GetString(257360)
                            .Columns(StringTable2.GetString(14184)).Visible = ResourceReader.ReadInt32(130236) <> 0
                            .Columns(StringTable2.GetString(14163)).HeaderText = StringTable2.GetString(43786)
                            .Columns(StringTable2.GetString(32563)).HeaderText = StringTable2.GetString(67162)
                            .Columns(StringTable2.GetString(27406)).HeaderText = StringTable2.GetString(259887)
                            ' In this case, eight columns are picked by index rather than by name.
                            ' Their visibility therefore depends on the column order the query
                            ' returns.
                            .Columns(ResourceReader.ReadInt32(130240)).Visible = ResourceReader.ReadInt32(130244) <> 0
                            .Columns(ResourceReader.ReadInt32(130248)).Visible = ResourceReader.ReadInt32(130252) <> 0
                            .Columns(ResourceReader.ReadInt32(130256)).Visible = ResourceReader.ReadInt32(130260) <> 0
                            .Columns(ResourceReader.ReadInt32(130264)).Visible = ResourceReader.ReadInt32(130268) <> 0
                            .Columns(ResourceReader.ReadInt32(130272)).Visible = ResourceReader.ReadInt32(130276) <> 0
                            .Columns(ResourceReader.ReadInt32(130280)).Visible = ResourceReader.ReadInt32(130284) <> 0
                            .Columns(ResourceReader.ReadInt32(130288)).Visible = ResourceReader.ReadInt32(130292) <> 0
                            .Columns(ResourceReader.ReadInt32(130296)).Visible = ResourceReader.ReadInt32(130300) <> 0

                        Case StringTable2.GetString(257412)
                            .Columns(StringTable2.GetString(232376)).Visible = ResourceReader.ReadInt32(130312) <> 0
                            .Columns(StringTable2.GetString(232355)).HeaderText = StringTable2.GetString(42340)
                            .Columns(StringTable2.GetString(232355)).Width = dgvMain.Width \ ResourceReader.ReadInt32(130316) - ResourceReader.ReadInt32(130320)
                            .Columns(StringTable2.GetString(232424)).HeaderText = StringTable2.GetString(259914)
                            .Columns(StringTable2.GetString(232424)).Width = dgvMain.Width \ ResourceReader.ReadInt32(130324) + ResourceReader.ReadInt32(130328)

                        Case StringTable2.GetString(257472)
                            .Columns(StringTable2.GetString(11660)).Visible = ResourceReader.ReadInt32(130340) <> 0
                            .Columns(StringTable2.GetString(77712)).HeaderText = StringTable2.GetString(43537)
                            .Columns(StringTable2.GetString(77712)).Width = dgvMain.Width \ ResourceReader.ReadInt32(130344) - ResourceReader.ReadInt32(130348)
                            .Columns(StringTable2.GetString(11681)).HeaderText = StringTable2.GetString(259949)
                            .Columns(StringTable2.GetString(11681)).Width = dgvMain.Width \ ResourceReader.ReadInt32(130352) + ResourceReader.ReadInt32(130356)

                        Case StringTable2.GetString(24949)
                            .Columns(StringTable2.GetString(14237)).Visible = ResourceReader.ReadInt32(130368) <> 0
                            .Columns(StringTable2.GetString(259978)).HeaderText = StringTable2.GetString(259991)
                            .Columns(StringTable2.GetString(259978)).Width = dgvMain.Width \ ResourceReader.ReadInt32(130372) - ResourceReader.ReadInt32(130376)
                            .Columns(StringTable2.GetString(14220)).HeaderText = StringTable2.GetString(260012)
                            .Columns(StringTable2.GetString(14220)).Width = dgvMain.Width \ ResourceReader.ReadInt32(130380) + ResourceReader.ReadInt32(130384)
                    End Select
                End With
                DatabaseModule.Table.Dispose()
            Catch ex As Exception
                ' The reader is closed here only if it was created and is still open when the
                ' failure happens.
                If reader IsNot Nothing AndAlso Not reader.IsClosed Then reader.Close()
                ' After the message, the method carries on below. The count label therefore shows
                ' whatever rows the grid still holds, possibly from an earlier search.
                MsgBox(ex.Message, CType(ResourceReader.ReadInt32(130388), MsgBoxStyle))
            End Try

            ' The count is taken from the grid after binding, whether the load succeeded or
            ' failed.
            lblRecordCount.Text = StringTable2.GetString(29531) & CStr(dgvMain.RowCount) & StringTable2.GetString(29550)
            ' The box is cleared after every search or refresh, including a failed one.
            mtxSearchValue.Text = ""
            dgvMain.Focus()
        End If
    End Sub

End Class
