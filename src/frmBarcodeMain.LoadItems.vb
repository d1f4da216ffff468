' Fills the DGView grid from the database. LoadBarcodeGrid chooses a base query from
' AppFlags.IsQuietMode and appends either a filter clause or a closing fragment. It runs the query
' through the shared DatabaseModule connection and command, and adds one grid row per record. It
' then returns focus to cmbCatagoryFilter.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.Editors
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Support
Partial Public Class frmBarcodeMain
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub LoadBarcodeGrid(Optional ByVal FilterCategory As Boolean = False)
        Dim dr As OleDbDataReader
        Dim i As Long

        If AppFlags.IsQuietMode = True Then
            DatabaseModule.SqlText = StringTable2.GetString(6985)
        Else
            DatabaseModule.SqlText = StringTable2.GetString(7795)
        End If

        If FilterCategory Then
            ' A LongSetting of zero filters by the combo's selected value, which is inserted four
            ' times. Any other value filters by LongSetting, and the combo is ignored.
            If LongSetting = 0 Then
                DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(8593) & CStr(cmbCatagoryFilter.SelectedValue) & _
                StringTable2.GetString(8650) & CStr(cmbCatagoryFilter.SelectedValue) & _
                StringTable2.GetString(8709) & CStr(cmbCatagoryFilter.SelectedValue) & _
                StringTable2.GetString(8768) & CStr(cmbCatagoryFilter.SelectedValue) & _
                StringTable2.GetString(8835)
            Else
                DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(8880) & CStr(LongSetting) & StringTable2.GetString(8925)
            End If
        Else
            DatabaseModule.SqlText = DatabaseModule.SqlText & StringTable2.GetString(8925)
        End If

        Try
            DatabaseModule.Command = New OleDbCommand
            ' The shared connection is opened only if it is closed, and it is left open
            ' afterwards.
            If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
            DatabaseModule.Command.Connection = DatabaseModule.Connection
            DatabaseModule.Command.CommandText = DatabaseModule.SqlText
            dr = DatabaseModule.Command.ExecuteReader()
            ' Rows are added after any existing ones, so calling this twice without clearing the
            ' grid keeps both result sets.
            i = DGView.RowCount

            While dr.Read()
                With DGView
                    .Rows.Add(i)
                    .Rows(CInt(i)).Cells(0).Value = dr(StringTable2.GetString(8966))
                    .Rows(CInt(i)).Cells(1).Value = dr(StringTable2.GetString(8985))
                    .Rows(CInt(i)).Cells(2).Value = dr(StringTable2.GetString(9004))
                    .Rows(CInt(i)).Cells(3).Value = dr(StringTable2.GetString(9027)) & StringTable2.GetString(9062)
                    .Rows(CInt(i)).Cells(4).Value = StringTable2.GetString(9059)
                End With
                i = i + 1
            End While
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        ' In quiet mode this box appears even after an error.
        If AppFlags.IsQuietMode = True Then
            MessageBox.Show(StringTable2.GetString(9079), StringTable2.GetString(9311), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        cmbCatagoryFilter.Focus()
    End Sub


End Class
