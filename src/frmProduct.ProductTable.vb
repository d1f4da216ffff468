' Builds the product grid's DataTable from the database. LoadProductTable assembles query text
' from string-table fragments, optionally filtered by the typed search text or a supplier ID, and
' runs it once to count records and once to read them into a fresh table kept in _productTable.
' When records exist, an image column is added and each row's picture is loaded through
' LoadImageCopy, falling back to a default file. Query text, command, reader and connection are
' shared through Support.DatabaseModule, so SqlText must be complete before GetRecordCount and
' ExecuteReader use it.
Partial Public Class frmProduct
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Methods"
    Private Function LoadProductTable(Optional ByVal blnWanted As Boolean = False, Optional ByVal lngSupplierID As Long = 0) As DataTable
        Support.DatabaseModule.SqlText = Support.StringTable2.GetString(7795)
        Dim blnImages As Boolean
        Dim lngCount As Long
        Dim img As Image

        If blnWanted Then
            ' A supplier ID of 0 filters by the search box; the text is trimmed and single quotes
            ' are doubled (O'Neil becomes O''Neil) before it is spliced into four places.
            If lngSupplierID = 0 Then
                Support.DatabaseModule.SqlText = Support.DatabaseModule.SqlText & Support.StringTable2.GetString(8593) & Trim(cbProductAlpha.Text).Replace("'", "''") & Support.StringTable2.GetString(8650) & Trim(cbProductAlpha.Text).Replace("'", "''") & Support.StringTable2.GetString(8709) & Trim(cbProductAlpha.Text).Replace("'", "''") & Support.StringTable2.GetString(8768) & Trim(cbProductAlpha.Text).Replace("'", "''") & Support.StringTable2.GetString(8835)
            Else
                Support.DatabaseModule.SqlText = Support.DatabaseModule.SqlText & Support.StringTable2.GetString(8880) & CStr(lngSupplierID) & Support.StringTable2.GetString(8925)
            End If
        Else
            ' Without a filter, only the closing fragment shared with the supplier branch is
            ' appended.
            Support.DatabaseModule.SqlText = Support.DatabaseModule.SqlText & Support.StringTable2.GetString(8925)
        End If

        blnImages = False
        ' Runs the whole query once just to count rows. With zero rows the image column is left
        ' out and the picture box keeps its current visibility and enabled state.
        If _database.GetRecordCount(Support.DatabaseModule.SqlText) > 0 Then
            blnImages = True
            picProduct.Visible = Support.ConstantTable.GetValue(90180) <> 0
            picProduct.Enabled = Support.ConstantTable.GetValue(90184) <> 0
        Else
            blnImages = False
        End If

        _productTable = New DataTable()
        ' Rows are added by position, so this column order must match the object arrays below.
        ' Rows.Add converts each value to its column's type.
        _productTable.Columns.Add(Support.StringTable2.GetString(8966), GetType(Integer))
        _productTable.Columns.Add(Support.StringTable2.GetString(8985), GetType(String))
        _productTable.Columns.Add(Support.StringTable2.GetString(9004), GetType(String))
        _productTable.Columns.Add(Support.StringTable2.GetString(18529), GetType(String))
        _productTable.Columns.Add(Support.StringTable2.GetString(18510), GetType(Double))
        _productTable.Columns.Add(Support.StringTable2.GetString(9027), GetType(Double))
        _productTable.Columns.Add(Support.StringTable2.GetString(18495), GetType(Double))
        _productTable.Columns.Add(Support.StringTable2.GetString(18453), GetType(String))
        _productTable.Columns.Add(Support.StringTable2.GetString(183478), GetType(String))
        ' The image column is added last so that the ten-value arrays below line up with the
        ' columns.
        If blnImages = True Then
            _productTable.Columns.Add(Support.StringTable2.GetString(199473), GetType(Image))
        End If

        ' The connection is opened only when closed and is not closed again here.
        If Support.DatabaseModule.Connection.State = ConnectionState.Closed Then Support.DatabaseModule.Connection.Open()
        Support.DatabaseModule.Command = New OleDb.OleDbCommand(Support.DatabaseModule.SqlText, Support.DatabaseModule.Connection)
        Support.DatabaseModule.Reader = Support.DatabaseModule.Command.ExecuteReader()
        Try
        lngCount = 0
        ' Starts as the logo image, but when the image column exists every row replaces it.
        ' Without that column the value is never stored.
        img = Support.LogoImageHolder.LogoImage

        While Support.DatabaseModule.Reader.Read()
            If Support.DatabaseModule.Reader.HasRows Then
                If blnImages = True Then
                    ' An empty image name and a missing file both load the default image. The
                    ' stored name is joined directly to _imagePath, so any path separator must
                    ' already be in one of them.
                    If Support.DatabaseModule.Reader(Support.StringTable2.GetString(199473)).ToString() <> "" Then
                        If IO.File.Exists(_imagePath & Support.DatabaseModule.Reader(Support.StringTable2.GetString(199473)).ToString()) = False Then
                            img = LoadImageCopy(_imagePath & Support.StringTable2.GetString(199496))
                        Else
                            img = LoadImageCopy(_imagePath & Support.DatabaseModule.Reader(Support.StringTable2.GetString(199473)).ToString())
                        End If
                    Else
                        img = LoadImageCopy(_imagePath & Support.StringTable2.GetString(199496))
                    End If
                End If

                If blnImages = True Then
                    ' CDbl needs non-null values in these two fields.
                    _productTable.Rows.Add(New Object() {Support.DatabaseModule.Reader(Support.StringTable2.GetString(8966)), Support.DatabaseModule.Reader(Support.StringTable2.GetString(8985)).ToString(), Support.DatabaseModule.Reader(Support.StringTable2.GetString(9004)).ToString(), Support.DatabaseModule.Reader(Support.StringTable2.GetString(18529)).ToString(), CDbl(Support.DatabaseModule.Reader(Support.StringTable2.GetString(18510))), CDbl(Support.DatabaseModule.Reader(Support.StringTable2.GetString(9027))), Support.DatabaseModule.Reader(Support.StringTable2.GetString(18495)), Support.DatabaseModule.Reader(Support.StringTable2.GetString(18453)).ToString(), Support.DatabaseModule.Reader(Support.StringTable2.GetString(183478)).ToString(), img})
                Else
                    _productTable.Rows.Add(New Object() {Support.DatabaseModule.Reader(Support.StringTable2.GetString(8966)), Support.DatabaseModule.Reader(Support.StringTable2.GetString(8985)).ToString(), Support.DatabaseModule.Reader(Support.StringTable2.GetString(9004)).ToString(), Support.DatabaseModule.Reader(Support.StringTable2.GetString(18529)).ToString(), CDbl(Support.DatabaseModule.Reader(Support.StringTable2.GetString(18510))), CDbl(Support.DatabaseModule.Reader(Support.StringTable2.GetString(9027))), Support.DatabaseModule.Reader(Support.StringTable2.GetString(18495)), Support.DatabaseModule.Reader(Support.StringTable2.GetString(18453)).ToString(), Support.DatabaseModule.Reader(Support.StringTable2.GetString(183478)).ToString()})
                End If
            End If
            ' Counts every row read and feeds the record count label.
            lngCount = lngCount + 1
        End While

        ' This is inside the Try block, so it is skipped if reading fails.
        _currentPicturePath = Support.TextHolder.Value
        Finally
            ' Closes the reader and disposes the command even when reading throws.
            Support.DatabaseModule.Reader.Close()
            Support.DatabaseModule.Command.Dispose()
        End Try
        ' Clearing the box here means a later filtered call reads an empty search text unless the
        ' user types again.
        cbProductAlpha.Text = ""
        cbProductAlpha.Focus()
        ' With 12 rows, the label becomes fragment 29531, then "12", then fragment 29550.
        lblRecordCount.Text = Support.StringTable2.GetString(29531) & CStr(lngCount) & Support.StringTable2.GetString(29550)
        Return _productTable
    End Function

    ''' <summary>
    ''' Image.FromFile keeps its file locked while the image lives. Copying it into a new Bitmap and
    ''' disposing the original releases the file, so it can be replaced or deleted while the copy is
    ''' shown.
    ''' </summary>
    Private Function LoadImageCopy(ByVal strPath As String) As Image
        Using imgFile As Image = Image.FromFile(strPath)
            Return New Bitmap(imgFile)
        End Using
    End Function
#End Region

End Class
