' Checks and alters the database schema through the form's shared Connection, Command, Adapter and
' Table fields, and applies the selected visual theme to the form's panels. Each schema helper
' opens Connection if it is closed, runs one query or statement, and then closes it, so the
' connection is closed after every call even if it was open beforehand. DoesTableExist and
' CheckFieldExist only report what exists. The creation and alteration routines run their
' statements without checking first.
Imports DevComponents.DotNetBar
Imports Support

Partial Public Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

#Region "DATABASE CHANGES"

  Function DoesTableExist(ByVal tblName As String) As Boolean
    Dim hasData As Boolean = True
    Dim params() As String
    Dim dt As DataTable
    If Connection.State = ConnectionState.Closed Then Connection.Open()
    ' ReDim params(2) creates three elements; the first two stay Nothing, so catalog and schema
    ' are not used as filters.
    ReDim params(2)
    params(2) = tblName
    ' The third restriction is the table name; any returned row counts as the table existing.
    dt = Connection.GetSchema("Tables", params)
    If dt.Rows.Count = 0 Then
      hasData = False
    Else
      hasData = True
    End If
    dt.Dispose()
    Connection.Close()
    Return hasData
  End Function
  ''' <summary>
  ''' Runs the QC.InvBillScript statement as given; nothing here checks whether the table already
  ''' exists.
  ''' </summary>
  Sub CreateTableInvBill()
    Dim str As String = QC.InvBillScript
    Command = New OleDb.OleDbCommand(str, Connection)
    If Connection.State = ConnectionState.Closed Then
      Connection.Open()
    End If
    Command.ExecuteNonQuery()
    Command.Dispose()
    Connection.Close()
  End Sub

  Sub CreateTableInvBillDetail()
    Dim str As String = QC.InvBillDetailscript
    Command = New OleDb.OleDbCommand(str, Connection)
    If Connection.State = ConnectionState.Closed Then
      Connection.Open()
    End If
    Command.ExecuteNonQuery()
    Command.Dispose()
    Connection.Close()
  End Sub

  Function CheckFieldExist(ByVal tblName As String, ByVal fldName As String) As Boolean
    Dim hasData As Boolean
    Dim intRet As Integer

    If Connection.State = ConnectionState.Closed Then Connection.Open()
    Table = New DataTable
    ' Only the column layout of the query that RunSQLScript builds from QC.CheckFieldExist and the
    ' table name matters here, not how many rows come back.
    SqlText = RunSQLScript(QC.CheckFieldExist, tblName)
    Adapter = New OleDb.OleDbDataAdapter(SqlText, Connection)
    Adapter.Fill(Table)
    ' IndexOf returns -1 when no column of the result carries fldName.
    intRet = Table.Columns.IndexOf(fldName)
    If intRet = -1 Then
      hasData = False
    Else
      hasData = True
    End If
    Table.Dispose()
    Connection.Close()

    Return hasData
  End Function
  ''' <summary>
  ''' Executes any non-query statement passed in; an exception is shown in a message box and not
  ''' rethrown, so the caller cannot tell success from failure.
  ''' </summary>
  Sub AddField(ByVal sql As String)
    Try
      If Connection.State = ConnectionState.Closed Then
        Connection.Open()
      End If
      Command = New OleDb.OleDbCommand(sql, Connection)
      Command.ExecuteNonQuery()
      Connection.Close()
    Catch exc2 As Exception
      MessageBox.Show(exc2.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub
  ''' <summary>
  ''' Runs its statement the same way AddField does, including showing and swallowing any error.
  ''' </summary>
  Sub UpdateDataField(ByVal sql As String)
    Try
      If Connection.State = ConnectionState.Closed Then
        Connection.Open()
      End If
      Command = New OleDb.OleDbCommand(sql, Connection)
      Command.ExecuteNonQuery()
      Connection.Close()
    Catch exc2 As Exception
      MessageBox.Show(exc2.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

#End Region

  Private Sub ApplyStyleSettings()
    ' Page body and navigation stay hidden and disabled until _isInitialized is set.
    If _isInitialized Then
      pnlPageBody.Visible = True
      pnlNavigation.Enabled = True
    Else
      pnlPageBody.Visible = False
      pnlNavigation.Enabled = False
    End If
    'switch theme
    Select Case _themeIndex - 8
      Case 0
        stbChangeStyle.Style = eStyle.Office2007Black
        btnStyleBlack.Checked = True
        pnlHeader.BackColor = Color.Black
        pnlPageBody.BackColor = Color.Black
      Case 1
        stbChangeStyle.Style = eStyle.Office2007Blue
        btnStyleBlue.Checked = True
        pnlHeader.BackColor = Color.White
        pnlPageBody.BackColor = Color.White
      Case 2
        stbChangeStyle.Style = eStyle.Office2007Silver
        btnStyleSilver.Checked = True
        pnlHeader.BackColor = Color.White
        pnlPageBody.BackColor = Color.White
      Case 3
        stbChangeStyle.Style = eStyle.Office2007VistaGlass
        btnStyleVistaGlass.Checked = True
        pnlHeader.BackColor = Color.White
        pnlPageBody.BackColor = Color.White
      Case 4
        stbChangeStyle.Style = eStyle.Office2007Aqua
        btnStyleAqua.Checked = True
        pnlHeader.BackColor = Color.Black
        pnlPageBody.BackColor = Color.Black
        pnlFooter.BackColor = Color.White
      Case 5
        stbChangeStyle.Style = eStyle.Office2010Black
        btnStyle2010Black.Checked = True
        pnlHeader.BackColor = Color.White
        pnlPageBody.BackColor = Color.White
      Case 6
        stbChangeStyle.Style = eStyle.Office2010Blue
        btnStyle2010Blue.Checked = True
        pnlHeader.BackColor = Color.Black
        pnlPageBody.BackColor = Color.Black
    End Select
  End Sub

End Class
