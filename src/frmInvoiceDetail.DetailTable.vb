' Runs a summing query on the connection shared through Support.DatabaseModule and copies the
' result into a new two-column DataTable. That table is both returned and kept in the form's
' _detailTable field. The connection is opened only if it is closed, and it is left open
' afterwards. The reader is always closed and the command disposed once reading ends.
#Region "Imports"

Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views.Grid
Imports ActiveReports
Imports ActiveReports.Viewer
Imports System.Math
Imports DevComponents.DotNetBar
Imports DevComponents.AdvTree

#End Region

Partial Public Class frmInvoiceDetail
    Inherits System.Windows.Forms.Form

#Region "Function"

    Private Function GetInvoiceDetailTable(ByVal firstColumn As String, ByVal secondColumn As String, ByVal thirdColumn As String) As DataTable
        ' The column names are joined straight into the SQL text as aliases, so callers must pass
        ' plain identifiers.
        Dim sriEffectiveDt As String = "select sum(Detail_Eff_Less) as " & thirdColumn & ", sum(Detail_Eff_Plus) as " & secondColumn
        ' Each call replaces _detailTable, so any earlier reference still holds the previous
        ' table.
        _detailTable = New DataTable
        _detailTable.Columns.Add(firstColumn, GetType(Integer))
        _detailTable.Columns.Add(secondColumn, GetType(String))
        Dim cmdEffectiveDt As OleDbCommand

        If Support.DatabaseModule.Connection.State = ConnectionState.Closed Then
            Support.DatabaseModule.Connection.Open()
        End If
        cmdEffectiveDt = New OleDbCommand(sriEffectiveDt, Support.DatabaseModule.Connection)
        Support.DatabaseModule.Reader = cmdEffectiveDt.ExecuteReader()
        Try
        Dim i As Long = 0
        While Support.DatabaseModule.Reader.Read()
            If Support.DatabaseModule.Reader.HasRows Then
                Dim effRow As Object() = New Object(1) {}
                effRow(0) = Support.DatabaseModule.Reader.Item(firstColumn)
                effRow(1) = Support.DatabaseModule.Reader.Item(secondColumn)
                ' DataTable.Rows.Add converts each value to its column's type, Integer for
                ' firstColumn and String for secondColumn.
                _detailTable.Rows.Add(effRow)
            End If
            i = i + 1
        End While
        Finally
            ' The shared reader is closed even when reading throws, so the next command on the
            ' same connection can open its own reader.
            Support.DatabaseModule.Reader.Close()
            cmdEffectiveDt.Dispose()
        End Try

        Return _detailTable

    End Function


#End Region


End Class
