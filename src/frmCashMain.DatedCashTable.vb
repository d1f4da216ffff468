' Loads the cash records of the current product between the two chosen dates into a new DataTable
' and updates the form around it. The SQL text, OleDb command and reader live in shared
' DatabaseModule fields, which each call overwrites. Each reader row is copied into _cashTable,
' with its payment code turned into a name by PaymentTypeName, and then the search box, count
' label, total label, grid and print button are reset.
Imports System.Data.OleDb
Imports Support

Partial Class frmCashMain
    Inherits System.Windows.Forms.Form

    Private Function BuildCashTable() As DataTable
        DatabaseModule.SqlText = StringTable2.GetString(27711)
        Dim Cur_Row As Long
        ' The product id and both dates are joined straight into the SQL text, with the dates
        ' formatted by FormatDateLong, between fixed pieces from the string table.
        DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(29569) & RecordStore.Product.Id & StringTable2.GetString(29634) & StringDateHelpers.FormatDateLong(dteFrom.DateTime) & StringTable2.GetString(29784) & StringDateHelpers.FormatDateLong(dteTo.DateTime) & StringTable2.GetString(29799)
        _cashTable = New DataTable
        ' Rows.Add at the loop fills these nine columns by position, so its array must keep this
        ' order; the payment column holds a name, not the code read from the reader.
        _cashTable.Columns.Add(StringTable2.GetString(27322), GetType(Integer))
        _cashTable.Columns.Add(StringTable2.GetString(27341), GetType(Integer))
        _cashTable.Columns.Add(StringTable2.GetString(17092), GetType(String))
        _cashTable.Columns.Add(StringTable2.GetString(27406), GetType(String))
        _cashTable.Columns.Add(StringTable2.GetString(17178), GetType(Date))
        _cashTable.Columns.Add(StringTable2.GetString(27452), GetType(Date))
        _cashTable.Columns.Add(StringTable2.GetString(17201), GetType(Date))
        _cashTable.Columns.Add(StringTable2.GetString(27538), GetType(String))
        _cashTable.Columns.Add(StringTable2.GetString(27584), GetType(Double))
        ' The connection is opened only when its state equals the value read from the constant
        ' table.
        If DatabaseModule.Connection.State = Support.ConstantTable.ReadInt32(15252) Then DatabaseModule.Connection.Open()
        DatabaseModule.Command = New OleDbCommand(DatabaseModule.SqlText, DatabaseModule.Connection)
        DatabaseModule.Reader = DatabaseModule.Command.ExecuteReader()
        Try
        ' Cur_Row starts at one table value and grows by another on each Read, giving the count
        ' shown in lblCount.
        Cur_Row = Support.ConstantTable.ReadInt32(15256)
        While DatabaseModule.Reader.Read()
            If DatabaseModule.Reader.HasRows Then
                ' The number and date values are added as read, so a null one stays empty. The
                ' payment code must parse as a Byte (0 to 255), otherwise CByte throws.
                _cashTable.Rows.Add(New Object() {DatabaseModule.Reader(StringTable2.GetString(27322)), DatabaseModule.Reader(StringTable2.GetString(27341)), DatabaseModule.Reader(StringTable2.GetString(17092)).ToString, DatabaseModule.Reader(StringTable2.GetString(27406)).ToString, DatabaseModule.Reader(StringTable2.GetString(17178)), DatabaseModule.Reader(StringTable2.GetString(27452)), DatabaseModule.Reader(StringTable2.GetString(17201)), Me.PaymentTypeName(CByte(DatabaseModule.Reader(StringTable2.GetString(17312)).ToString)), DatabaseModule.Reader(StringTable2.GetString(27584))})
            End If
            Cur_Row += Support.ConstantTable.ReadInt32(15300)
        End While
        Finally
        ' These run even when adding a row throws, so the shared reader is not left open.
        DatabaseModule.Reader.Close()
        DatabaseModule.Command.Dispose()
        End Try
        txtSearch.Text = ""
        txtSearch.Focus()
        lblCount.Text = StringTable2.GetString(29531) & Cur_Row & StringTable2.GetString(29550)
        ' The total label sits right of the count label, e.g. Left 10 and Width 80 give 90 plus
        ' the table gap.
        lblTotal.Left = lblCount.Left + lblCount.Width + Support.ConstantTable.ReadInt32(15304)
        gvCash.OptionsBehavior.Editable = Support.ConstantTable.ReadInt32(15308) <> 0
        btnPrint.Enabled = Support.ConstantTable.ReadInt32(15312) <> 0
        Return _cashTable
    End Function

    ''' <summary>
    ''' Codes 1 to 4 map to string table entries; 0 and any code above 4 give an empty string.
    ''' </summary>
    Public Function PaymentTypeName(ByVal PaymentFK As Byte) As String
        Dim Result As String = ""
        Select Case PaymentFK
            Case 0
                Result = ""
            Case 1
                Result = StringTable2.GetString(14250)
            Case 2
                Result = StringTable2.GetString(14263)
            Case 3
                Result = StringTable2.GetString(14272)
            Case 4
                Result = StringTable2.GetString(14287)
        End Select
        Return Result
    End Function
End Class
