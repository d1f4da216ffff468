' Fetches invoice records for the current product and period into a DataTable, binds them to the
' invoice grid, and exports the grid to a spreadsheet file. BuildInvoiceTable2 builds its query in
' the shared DatabaseModule.SqlText and runs it through the shared Connection, Command and Reader.
' It rebuilds the _invoiceTable field on each call. The paid-status button shows the period dialog
' before it loads the data. The export handler then works only from the rows the grid already
' holds.
Imports System.Data.SqlClient
Imports Support

Partial Public Class frmInvoiceData
    Inherits DevExpress.XtraEditors.XtraForm

#Region "NewGetData"

    ''' <summary>
    ''' Index selects one of two query endings. Any value other than 0 or 1 leaves only the base
    ''' text. The method also clears the search box and rewrites the record-count label, so calling
    ''' it resets those controls as well.
    ''' </summary>
    Private Function BuildInvoiceTable2(Optional ByVal Index As Byte = 0) As DataTable

        ' Each case appends the product code and the start and end dates, formatted through
        ' FormatSqlDate. Only the last fragment differs between the cases.
        DatabaseModule.SqlText = StringTable2.GetString(32740)

        Dim nbRows As Long

        Select Case Index

            Case 0

                DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(105727) & RecordStore.Product.Code & _
                StringTable2.GetString(33667) & Me.FormatSqlDate(DatabaseModule.StartTime) & _
                StringTable2.GetString(29784) & Me.FormatSqlDate(DatabaseModule.EndTime) & _
                StringTable2.GetString(29799)

            Case 1
                DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(105727) & RecordStore.Product.Code & _
                StringTable2.GetString(33667) & Me.FormatSqlDate(DatabaseModule.StartTime) & _
                StringTable2.GetString(29784) & Me.FormatSqlDate(DatabaseModule.EndTime) & _
                StringTable2.GetString(107781)

        End Select

        ' A new table on every call keeps earlier results from piling up. The grid receives this
        ' new instance.
        _invoiceTable = New DataTable

        ' Rows.Add below assigns values by position, so the order of these ten columns must match
        ' the order of its arguments.
        _invoiceTable.Columns.Add(StringTable2.GetString(27322), GetType(Integer))
        _invoiceTable.Columns.Add(StringTable2.GetString(27341), GetType(Integer))
        _invoiceTable.Columns.Add(StringTable2.GetString(17092), GetType(String))
        _invoiceTable.Columns.Add(StringTable2.GetString(17178), GetType(Date))
        _invoiceTable.Columns.Add(StringTable2.GetString(27406), GetType(String))
        _invoiceTable.Columns.Add(StringTable2.GetString(32563), GetType(String))
        _invoiceTable.Columns.Add(StringTable2.GetString(32635), GetType(String))
        _invoiceTable.Columns.Add(StringTable2.GetString(32664), GetType(Double))
        _invoiceTable.Columns.Add(StringTable2.GetString(32714), GetType(Double))
        _invoiceTable.Columns.Add(StringTable2.GetString(27584), GetType(Double))

        ' The connection is opened only when its state equals the stored value. In any other state
        ' it is used as it stands.
        If DatabaseModule.Connection.State = ResourceReader.ReadInt32(57468) Then DatabaseModule.Connection.Open()
        DatabaseModule.Command = New OleDb.OleDbCommand(DatabaseModule.SqlText, DatabaseModule.Connection)
        ' The Finally block closes the reader and disposes the command even when the query or a
        ' row copy throws. The connection stays open.
        Try
        DatabaseModule.Reader = DatabaseModule.Command.ExecuteReader()

        ' The counter starts from a stored value and grows once per loop pass, so the label
        ' reflects rows read rather than the table's own row count.
        nbRows = ResourceReader.ReadInt32(57472)

        While DatabaseModule.Reader.Read()

            If DatabaseModule.Reader.HasRows Then

                ' The typed columns take their values as read, so an empty field stays empty.
                _invoiceTable.Rows.Add(DatabaseModule.Reader(StringTable2.GetString(27322)), _
                                       DatabaseModule.Reader(StringTable2.GetString(27341)), _
                                       DatabaseModule.Reader(StringTable2.GetString(17092)).ToString(), _
                                       DatabaseModule.Reader(StringTable2.GetString(17178)), _
                                       DatabaseModule.Reader(StringTable2.GetString(27406)).ToString(), _
                                       DatabaseModule.Reader(StringTable2.GetString(32563)).ToString(), _
                                       DatabaseModule.Reader(StringTable2.GetString(32635)).ToString(), _
                                       DatabaseModule.Reader(StringTable2.GetString(32664)), _
                                       DatabaseModule.Reader(StringTable2.GetString(32714)), _
                                       DatabaseModule.Reader(StringTable2.GetString(27584)))

            End If

            nbRows = nbRows + ResourceReader.ReadInt32(57520)
        End While

        Finally
            If DatabaseModule.Reader IsNot Nothing Then DatabaseModule.Reader.Close()
            DatabaseModule.Command.Dispose()
        End Try

        ' The count label wraps the number between two fixed text fragments.
        txtSearch.Text = ""
        txtSearch.Focus()
        lblRecordCount.Text = StringTable2.GetString(29531) & CStr(nbRows) & StringTable2.GetString(29550)

        Return _invoiceTable

    End Function

#End Region

#Region "Buttons"

    ''' <summary>
    ''' The Then branch is empty, so the grid is rebuilt only when IsInitialized differs from the
    ''' stored flag. The query index is also read from resources.
    ''' </summary>
    Private Sub OnPaidStatusReportClick(sender As System.Object, e As System.EventArgs) Handles btnReportPaidStatus.Click

        ReportContext.ActiveDocument.PeriodDialog.ShowDialog()

        If DatabaseModule.IsInitialized = (ResourceReader.ReadInt32(57524) <> 0) Then

        Else

            grdInvoiceData.DataSource = BuildInvoiceTable2(CByte(ResourceReader.ReadInt32(57528)))
            ' Columns are configured again because the data source is now a different table
            ' instance.
            ConfigureGridColumns()
            Me.Refresh()

        End If

    End Sub

    Private Sub OnSaveFileClick(sender As System.Object, e As System.EventArgs) Handles itemExportXLS.Click

        Dim loSFD As SaveFileDialog

        ' Nothing happens when the grid's row count equals the stored value.
        If gvInvoiceData.RowCount = ResourceReader.ReadInt32(57532) Then

        Else
            loSFD = New SaveFileDialog()
            ' The Finally block sets the button state again whether the dialog, the export or the
            ' file launch succeeds or throws.
            btnSaveFile.Enabled = ResourceReader.ReadInt32(57536) <> 0
            Try
            With loSFD
                ' The file-type filter offered depends on how the row count compares with a stored
                ' limit.
                If gvInvoiceData.RowCount < ResourceReader.ReadInt32(57540) Then
                    .Filter = StringTable2.GetString(33764)
                Else
                    .Filter = StringTable2.GetString(33835)
                End If
                .Title = StringTable2.GetString(33872)
                .DefaultExt = StringTable2.GetString(33909)
                ' The suggested file name is the current date string passed through NormalizeText.
                .FileName = StringDateHelpers.NormalizeText(DateString)
                .AddExtension = ResourceReader.ReadInt32(57544) <> 0
            End With
            If loSFD.ShowDialog() = ResourceReader.ReadInt32(57548) Then
                ' When the chosen name ends with the fixed suffix, the older XLS export runs.
                ' Every other name gets XLSX.
                If Strings.Right(loSFD.FileName, ResourceReader.ReadInt32(57552)) = StringTable2.GetString(33918) Then
                    grdInvoiceData.ExportToXls(loSFD.FileName)
                Else
                    grdInvoiceData.ExportToXlsx(loSFD.FileName)
                End If
                ' Process.Start opens the exported file with its associated program. Using
                ' disposes the returned Process object.
                Using Process.Start(loSFD.FileName)
                End Using
            End If
            Finally
                btnSaveFile.Enabled = ResourceReader.ReadInt32(57564) <> 0
            End Try
        End If

    End Sub

#End Region

End Class
