' Fills the form's grid grdManage with rows from an OLE DB query chosen by DatabaseModule.Caption,
' then styles the grid and adjusts one column's visibility and another's header for each caption.
' The query text is built into the shared DatabaseModule.SqlText and run on the shared
' DatabaseModule.Connection through DatabaseModule.Command. The reader's rows are loaded into a
' DataTable that is bound to the grid. An optional flag adds a filter built from txtRecherche in
' place of the default query ending. Whatever the outcome, the record count label is refreshed and
' the search box is cleared.
Imports Support

Partial Public Class frmManageDetail
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Méthodes Privées"

    ''' <summary>
    ''' Each caption key chooses a base query and one of two endings. With RechercheAvancee True,
    ''' the ending wraps the search text between two fixed pieces; otherwise a fixed ending with no
    ''' user input is added. The same caption keys appear again in the column Select below, so
    ''' adding a caption means adding a branch to both.
    ''' </summary>
    Private Sub LoadDetailGrid(Optional ByVal RechercheAvancee As Boolean = False)
        Dim dt As DataTable
        ' dtr starts as Nothing so the Catch block can tell whether a reader was ever created
        ' before it tries to close it.
        Dim dtr As OleDb.OleDbDataReader = Nothing

        ' If Caption matches none of the nine keys, SqlText keeps whatever it held before, so that
        ' earlier query runs again and no column adjustment is made.
        Select Case DatabaseModule.Caption
            Case StringTable2.GetString(81709)
                DatabaseModule.SqlText = StringTable2.GetString(179489)
                If RechercheAvancee = True Then
                    ' Replace doubles every apostrophe, which is the SQL way of writing a quote
                    ' inside a string literal. A search for l'eau is sent as l''eau, so the fixed
                    ' pieces around it stay balanced. The same escaping is repeated in every
                    ' branch below.
                    DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(179641) & txtRecherche.Text.Replace("'", "''") & StringTable2.GetString(179704)
                Else
                    DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(179819)
                End If
            Case StringTable2.GetString(82066)
                DatabaseModule.SqlText = StringTable2.GetString(179932)
                If RechercheAvancee = True Then
                    DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(180104) & txtRecherche.Text.Replace("'", "''") & StringTable2.GetString(180171)
                Else
                    DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(180298)
                End If
            Case StringTable2.GetString(179127)
                DatabaseModule.SqlText = StringTable2.GetString(180423)
                If RechercheAvancee = True Then
                    DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(180575) & txtRecherche.Text.Replace("'", "''") & StringTable2.GetString(180638)
                Else
                    DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(180753)
                End If
            Case StringTable2.GetString(179195)
                DatabaseModule.SqlText = StringTable2.GetString(180866)
                If RechercheAvancee = True Then
                    DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(181048) & txtRecherche.Text.Replace("'", "''") & StringTable2.GetString(181117)
                Else
                    DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(181251)
                End If
            Case StringTable2.GetString(179255)
                DatabaseModule.SqlText = StringTable2.GetString(181383)
                If RechercheAvancee = True Then
                    DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(181535) & txtRecherche.Text.Replace("'", "''") & StringTable2.GetString(181598)
                Else
                    DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(181713)
                End If
            Case StringTable2.GetString(179307)
                DatabaseModule.SqlText = StringTable2.GetString(181826)
                If RechercheAvancee = True Then
                    DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(181937) & txtRecherche.Text.Replace("'", "''") & StringTable2.GetString(181992)
                Else
                    DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(182083)
                End If
            Case StringTable2.GetString(62543)
                DatabaseModule.SqlText = StringTable2.GetString(182172)
                If RechercheAvancee = True Then
                    DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(182324) & txtRecherche.Text.Replace("'", "''") & StringTable2.GetString(182387)
                Else
                    DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(182502)
                End If
            Case StringTable2.GetString(24949)
                DatabaseModule.SqlText = StringTable2.GetString(182615)
                If RechercheAvancee = True Then
                    DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(182726) & txtRecherche.Text.Replace("'", "''") & StringTable2.GetString(182781)
                Else
                    DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(182872)
                End If
            Case StringTable2.GetString(179433)
                DatabaseModule.SqlText = StringTable2.GetString(182961)
                If RechercheAvancee = True Then
                    DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(183103) & txtRecherche.Text.Replace("'", "''") & StringTable2.GetString(183164)
                Else
                    DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(183273)
                End If
        End Select

        Try
            ' The connection is opened only when its State equals the value read here; in any
            ' other state it is used as it is, so a connection left open by an earlier call is
            ' reused.
            If DatabaseModule.Connection.State = ResourceReader.ReadInt32(85068) Then DatabaseModule.Connection.Open()
            ' Each call creates a new command that replaces the one held in DatabaseModule and
            ' ties the SqlText just built to the shared connection.
            DatabaseModule.Command = New OleDb.OleDbCommand(DatabaseModule.SqlText, DatabaseModule.Connection)
            dtr = DatabaseModule.Command.ExecuteReader()
            dt = New DataTable
            ' Load reads every row from the reader into the table and takes its column names from
            ' the query. These are the names the column Select below looks up.
            dt.Load(dtr)
            grdManage.DataSource = dt

            With grdManage
                ' Each behaviour flag is stored as an integer and is turned on when it is nonzero.
                ' The selection mode, header sizing and autosize mode below are stored integers
                ' cast to their enum types.
                .AllowUserToAddRows = ResourceReader.ReadInt32(85072) <> 0
                .AllowUserToDeleteRows = ResourceReader.ReadInt32(85076) <> 0
                .AllowUserToResizeColumns = ResourceReader.ReadInt32(85080) <> 0
                .AllowUserToResizeRows = ResourceReader.ReadInt32(85084) <> 0
                .ReadOnly = ResourceReader.ReadInt32(85088) <> 0
                .SelectionMode = CType(ResourceReader.ReadInt32(85092), DataGridViewSelectionMode)
                .MultiSelect = ResourceReader.ReadInt32(85096) <> 0
                ' The grid font must be set before the header style, because the header font a few
                ' lines down is built from grdManage.Font with only a style applied.
                .Font = New Font(StringTable2.GetString(538), ResourceReader.ReadSingle(85100))
                With .ColumnHeadersDefaultCellStyle
                    .BackColor = Color.SteelBlue
                    .ForeColor = Color.White
                    .Font = New Font(grdManage.Font, CType(ResourceReader.ReadInt32(85104), FontStyle))
                End With
                .AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue
                .ColumnHeadersHeightSizeMode = CType(ResourceReader.ReadInt32(85108), DataGridViewColumnHeadersHeightSizeMode)
                ' AutoResizeColumns runs right after the mode is set, so the column widths fit the
                ' newly bound rows at once.
                grdManage.AutoSizeColumnsMode = CType(ResourceReader.ReadInt32(85112), DataGridViewAutoSizeColumnsMode)
                grdManage.AutoResizeColumns()

                ' The columns named in each branch must exist in the result of the query chosen
                ' for the same caption. In each branch, one column's visibility comes from a
                ' stored flag and another column gets a display header.
                Select Case DatabaseModule.Caption
                    Case StringTable2.GetString(81709)
                        .Columns(StringTable2.GetString(78569)).Visible = ResourceReader.ReadInt32(85124) <> 0
                        .Columns(StringTable2.GetString(77570)).HeaderText = StringTable2.GetString(75912)
                    Case StringTable2.GetString(82066)
                        .Columns(StringTable2.GetString(78617)).Visible = ResourceReader.ReadInt32(85136) <> 0
                        .Columns(StringTable2.GetString(77640)).HeaderText = StringTable2.GetString(75823)
                    Case StringTable2.GetString(179127)
                        .Columns(StringTable2.GetString(183380)).Visible = ResourceReader.ReadInt32(85148) <> 0
                        .Columns(StringTable2.GetString(183401)).HeaderText = StringTable2.GetString(183426)
                    Case StringTable2.GetString(179195)
                        .Columns(StringTable2.GetString(183451)).Visible = ResourceReader.ReadInt32(85160) <> 0
                        .Columns(StringTable2.GetString(183478)).HeaderText = StringTable2.GetString(183509)
                    Case StringTable2.GetString(179255)
                        .Columns(StringTable2.GetString(183534)).Visible = ResourceReader.ReadInt32(85172) <> 0
                        .Columns(StringTable2.GetString(183555)).HeaderText = StringTable2.GetString(183580)
                    Case StringTable2.GetString(179307)
                        .Columns(StringTable2.GetString(123037)).Visible = ResourceReader.ReadInt32(85184) <> 0
                        .Columns(StringTable2.GetString(18453)).HeaderText = StringTable2.GetString(18578)
                    Case StringTable2.GetString(62543)
                        .Columns(StringTable2.GetString(53537)).Visible = ResourceReader.ReadInt32(85196) <> 0
                        .Columns(StringTable2.GetString(53512)).HeaderText = StringTable2.GetString(183603)
                    Case StringTable2.GetString(24949)
                        .Columns(StringTable2.GetString(14237)).Visible = ResourceReader.ReadInt32(85208) <> 0
                        .Columns(StringTable2.GetString(14220)).HeaderText = StringTable2.GetString(183626)
                    Case StringTable2.GetString(179433)
                        .Columns(StringTable2.GetString(183647)).Visible = ResourceReader.ReadInt32(85220) <> 0
                        .Columns(StringTable2.GetString(183666)).HeaderText = StringTable2.GetString(183689)
                End Select
            End With

            dt.Dispose()
        Catch ex As Exception
            ' On failure, the reader is closed only if it was created and is still open. The error
            ' text is then shown in a message box whose style comes from a stored integer.
            If dtr IsNot Nothing AndAlso Not dtr.IsClosed Then dtr.Close()
            MsgBox(ex.Message, CType(ResourceReader.ReadInt32(85224), MsgBoxStyle))
        End Try

        ' These steps run after the Try whether or not it failed. If the error came before the
        ' grid was rebound, RowCount still counts the earlier rows. When adding rows is allowed,
        ' RowCount also counts the grid's blank new row.
        lblNombreEnregistrements.Text = StringTable2.GetString(29531) & grdManage.RowCount & StringTable2.GetString(29550)
        ' Clearing the box means the next advanced search needs new text; the old text has already
        ' been placed in SqlText.
        txtRecherche.Text = ""
        grdManage.Focus()
    End Sub

#End Region

End Class
