Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports Support

Partial Public Class frmCustomer
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds a customer query in the shared DatabaseModule.SqlText and loads its rows into a new
    ''' _customerTable. The two optional arguments choose the query's form. The shared connection is
    ''' opened only when needed, and each row is copied and counted. The reader and command are
    ''' released even when a read fails. Afterwards the search box is cleared and refocused, the
    ''' count label is updated, and the table is returned for the caller to bind.
    ''' </summary>
    Private Function LoadCustomers(Optional ByVal SearchMode As Boolean = False, Optional ByVal CustomerId As Long = 0) As DataTable
        DatabaseModule.SqlText = ""
        Dim Count As Long
        ' With SearchMode off, CustomerId is ignored and only the company id enters the query;
        ' with it on, a CustomerId of 0 means a name search.
        If SearchMode = True Then
            If CustomerId = 0 Then
                ' The same trimmed, AddSlashes-escaped search text fills all thirteen slots, so a
                ' search for "Ali" inserts that one escaped value thirteen times.
                DatabaseModule.SqlText = DatabaseModule.SqlText & _
                      "" & AddSlashes(txtSearchbyName.Text.Trim) & _
                      "" & AddSlashes(txtSearchbyName.Text.Trim) & _
                      "" & AddSlashes(txtSearchbyName.Text.Trim) & _
                      "" & AddSlashes(txtSearchbyName.Text.Trim) & _
                      "" & AddSlashes(txtSearchbyName.Text.Trim) & _
                      "" & AddSlashes(txtSearchbyName.Text.Trim) & _
                      "" & AddSlashes(txtSearchbyName.Text.Trim) & _
                      "" & AddSlashes(txtSearchbyName.Text.Trim) & _
                      "" & AddSlashes(txtSearchbyName.Text.Trim) & _
                      "" & AddSlashes(txtSearchbyName.Text.Trim) & _
                      "" & AddSlashes(txtSearchbyName.Text.Trim) & _
                      "" & AddSlashes(txtSearchbyName.Text.Trim) & _
                      "" & AddSlashes(txtSearchbyName.Text.Trim) & _
                      "" & RecordStore.Defaults.MasterCompanyId & ""
            Else
                DatabaseModule.SqlText = DatabaseModule.SqlText & _
                      "" & CustomerId & _
                      "" & RecordStore.Defaults.MasterCompanyId & ""
            End If
        Else
            DatabaseModule.SqlText = DatabaseModule.SqlText & "" & RecordStore.Defaults.MasterCompanyId & ""
        End If
        ' A new table replaces _customerTable on each call, so old rows never mix with new ones;
        ' the six values per row land in order as two integers, three strings and a double.
        _customerTable = New DataTable
        _customerTable.Columns.Add("", GetType(Integer))
        _customerTable.Columns.Add("", GetType(Integer))
        _customerTable.Columns.Add("", GetType(String))
        _customerTable.Columns.Add("", GetType(String))
        _customerTable.Columns.Add("", GetType(String))
        _customerTable.Columns.Add("", GetType(Double))
        ' Only a closed connection is opened; an open one is reused as it stands.
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        DatabaseModule.Command = New OleDbCommand(DatabaseModule.SqlText, DatabaseModule.Connection)
        DatabaseModule.Reader = DatabaseModule.Command.ExecuteReader()
        Try
        Count = 0
        While DatabaseModule.Reader.Read()
            If DatabaseModule.Reader.HasRows Then
                _customerTable.Rows.Add(New Object() {DatabaseModule.Reader(""), _
                                                      DatabaseModule.Reader(""), _
                                                      DatabaseModule.Reader(""), _
                                                      DatabaseModule.Reader(""), _
                                                      DatabaseModule.Reader(""), _
                                                      DatabaseModule.Reader("")})
            End If
            ' Count rises once per row read, so three rows give a label count of 3.
            Count += 1
        End While
        Finally
            ' Closing here runs even when adding a row throws, so the shared reader is not left
            ' open on the connection.
            DatabaseModule.Reader.Close()
            DatabaseModule.Command.Dispose()
        End Try
        ' The search text is cleared only after the query has used it.
        txtSearchbyName.Text = ""
        txtSearchbyName.Focus()
        lblRecordCount.Text = "" & Count & ""
        Return _customerTable
    End Function
End Class
