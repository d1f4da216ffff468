' Loads customers from the Customer table into a new DataTable for this search form: all of them,
' those matching the search box text, or those in one customer group, each sorted by company. The
' query is built in SqlText, run through Connection with Command and Reader, and each row is
' copied in a fixed column order; afterwards the search box is cleared and the count label is
' updated.
Imports System.Data.SqlClient
Imports Support

Partial Class frmSearchCustomer
    Inherits DevExpress.XtraEditors.XtraForm

    Private Function ShowSearchCustomers(Optional isSearch As Boolean = False, Optional custGroupId As Long = 0) As DataTable
        SqlText = "SELECT * FROM Customer"
        Dim count As Long
        If (isSearch) Then
            ' Only the SME_RETAIL_CUSTOMER group gets the text search over name, email and phone
            ' columns; any other group is filtered by its ID alone, and the search text is
            ' ignored.
            If (custGroupId = SME_RETAIL_CUSTOMER) Then
                SqlText = SqlText & vbCrLf & "WHERE ISNULL(CustTitle,'') + ' ' + ISNULL(CustFname,'') LIKE @Search" & vbCrLf & _
                                "OR ISNULL(CustTitle,'') + ' ' + ISNULL(CustLname,'') LIKE @Search" & vbCrLf & _
                                "OR ISNULL(CustTitle,'') + ' ' + ISNULL(CustFname,'') + ' ' + ISNULL(CustLname,'') LIKE @Search" & vbCrLf & _
                                "OR CustEmail LIKE @Search" & vbCrLf & _
                                "OR CustPhone LIKE @Search COLLATE SQL_Latin1_General_CP1_CI_AS" & vbCrLf & _
                                "OR CustMobile LIKE @Search COLLATE SQL_Latin1_General_CP1_CI_AS" & vbCrLf & _
                                "OR CustHomePhone LIKE @Search COLLATE SQL_Latin1_General_CP1_CI_AS" & vbCrLf & _
                                "ORDER BY CustCompany"
            Else
                ' The group ID is a Long turned into digits, so it goes into the SQL without
                ' quotes.
                SqlText = SqlText & vbCrLf & "WHERE CustGroupID = " & CStr(custGroupId) & vbCrLf & "ORDER BY CustCompany"
            End If
        Else
            SqlText = SqlText & vbCrLf & "ORDER BY CustCompany"
        End If

        ' Each call replaces _customerTable with a new table, so earlier results are dropped. The
        ' order of these columns must match the value array built in the read loop.
        _customerTable = New DataTable()
        Dim colId As DataColumn = _customerTable.Columns.Add("CustID", GetType(Integer))
        Dim colTitle As DataColumn = _customerTable.Columns.Add("CustTitle", GetType(String))
        Dim colFname As DataColumn = _customerTable.Columns.Add("CustFname", GetType(String))
        Dim colLname As DataColumn = _customerTable.Columns.Add("CustLname", GetType(String))
        Dim colCompany As DataColumn = _customerTable.Columns.Add("CustCompany", GetType(String))
        Dim colContactName As DataColumn = _customerTable.Columns.Add("CustContactName", GetType(String))
        Dim colEmail As DataColumn = _customerTable.Columns.Add("CustEmail", GetType(String))
        Dim colPhone As DataColumn = _customerTable.Columns.Add("CustPhone", GetType(String))
        Dim colMobile As DataColumn = _customerTable.Columns.Add("CustMobile", GetType(String))
        Dim colHomePhone As DataColumn = _customerTable.Columns.Add("CustHomePhone", GetType(String))
        Dim colOtherPhone As DataColumn = _customerTable.Columns.Add("CustOtherPhone", GetType(String))

        ' The connection is opened only if it is closed, and it is left open afterwards.
        If Connection.State = ConnectionState.Closed Then Connection.Open()
        Command = New SqlCommand(SqlText, Connection)
        If isSearch AndAlso custGroupId = SME_RETAIL_CUSTOMER Then
            ' The text is wrapped in wildcards, so "smi" becomes "%smi%" and matches anywhere in a
            ' column. This must run before the search box is cleared below.
            Command.Parameters.AddWithValue("@Search", "%" & txtSearchCust.Text & "%")
        End If
        Reader = Command.ExecuteReader()
        count = 0
        Do While Reader.Read()
            If Reader.HasRows Then
                ' Values are added in column order as read, so NULL columns are stored as DBNull.
                _customerTable.Rows.Add(New Object() {Reader("CustID"), _
                                                      Reader("CustTitle"), _
                                                      Reader("CustFname"), _
                                                      Reader("CustLname"), _
                                                      Reader("CustCompany"), _
                                                      Reader("CustContactName"), _
                                                      Reader("CustEmail"), _
                                                      Reader("CustPhone"), _
                                                      Reader("CustMobile"), _
                                                      Reader("CustHomePhone"), _
                                                      Reader("CustOtherPhone")})
            End If
            ' The count is the number of rows read, so three rows give "Found 3 customer(s)".
            count = count + 1
        Loop
        Reader.Close()
        Command.Dispose()
        txtSearchCust.Text = ""
        txtSearchCust.Focus()
        lblCustomerCount.Text = "Found " & CStr(count) & " customer(s)"
        Return _customerTable
    End Function
End Class
