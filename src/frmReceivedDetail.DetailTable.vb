' Loads rows from the shared DatabaseModule connection into a two-column table, integer key and
' text caption, which it keeps in the form's _itemTable field and returns.
Imports Support

Partial Public Class frmReceivedDetail
    Inherits System.Windows.Forms.Form

    Private Function LoadReceivedDetails(ByVal FieldsNameCrp As String, ByVal FieldsCaptionCrp As String, ByVal MesCC As String) As DataTable
        Dim sql As String
        Dim i As Long
        Dim cmdcrp As OleDb.OleDbCommand
        ' Reader columns are fetched by the two field names passed in, so the generated query must
        ' return columns with those names.
        sql = BXSMsg.XuatHangNCC(2, MesCC, 2, FieldsCaptionCrp)
        _itemTable = New DataTable
        ' Each key value is converted to Int32 on Rows.Add, so a non-numeric key throws there.
        _itemTable.Columns.Add(FieldsNameCrp, GetType(System.Int32))
        _itemTable.Columns.Add(FieldsCaptionCrp, GetType(System.String))
        ' The connection is opened only when closed and is left open afterwards.
        If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
        cmdcrp = New OleDb.OleDbCommand(sql, DatabaseModule.Connection)
        DatabaseModule.Reader = cmdcrp.ExecuteReader()
        Try
        i = 0
        While DatabaseModule.Reader.Read
            If DatabaseModule.Reader.HasRows Then
                Dim Row As Object() = New Object(1) {}
                Row(0) = DatabaseModule.Reader(FieldsNameCrp)
                Row(1) = DatabaseModule.Reader(FieldsCaptionCrp)
                _itemTable.Rows.Add(Row)
            End If
            i = i + 1
        End While
        Finally
            ' Runs even if a row fails, so the shared Reader is not left open on the connection.
            DatabaseModule.Reader.Close()
            cmdcrp.Dispose()
        End Try
        Return _itemTable
    End Function
End Class
