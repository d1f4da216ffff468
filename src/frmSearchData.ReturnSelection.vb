' Turns a click on a search-result row into a returned selection. The handler compares the shared
' DatabaseModule.Caption with strings from StringTable2 and picks one branch. That branch copies
' cell values from the clicked row into DatabaseModule.UserName, or builds a string array from
' them and stores it in DatabaseModule.Items. The form then closes, leaving the selection in those
' shared members. Option Compare Text makes the Caption comparisons ignore case.
Option Compare Text

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraPrinting
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraGrid.Columns
Imports Microsoft.VisualBasic.CompilerServices
Imports Support

Partial Public Class frmSearchData
    Inherits DevExpress.XtraEditors.XtraForm


#Region " EVENTS "


    Private Sub HandleGridCellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvData.CellClick
        ' Header clicks give a RowIndex of -1 and are ignored. The row count must also exceed a
        ' value read from resources, otherwise nothing is stored and the form stays open.
        If e.RowIndex >= 0 AndAlso DTG_VIEW.Rows.Count > ResourceReader.ReadInt32(130392) Then
            ' Only the first matching Case runs; a Caption that matches none still closes the form
            ' with nothing stored.
            Select Case DatabaseModule.Caption
                Case StringTable2.GetString(198675)
                    ' These first two branches take the row from the grid's current cell rather
                    ' than from e.RowIndex, and read a single column into UserName.
                    DatabaseModule.UserName = DTG_VIEW(ResourceReader.ReadInt32(130408), DTG_VIEW.CurrentCell.RowIndex).Value

                Case StringTable2.GetString(257329)
                    DatabaseModule.UserName = DTG_VIEW(ResourceReader.ReadInt32(130420), DTG_VIEW.CurrentCell.RowIndex).Value

                Case StringTable2.GetString(257360)
                    ' Dim arrItem9(11) gives twelve elements, indexes 0 to 11, one per column read
                    ' below.
                    Dim arrItem9(11) As String
                    arrItem9(0) = DTG_VIEW.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(130440)).Value
                    ' Prefixing "" turns a cell holding Nothing into an empty string; element 0 is
                    ' assigned without this prefix.
                    arrItem9(1) = "" & DTG_VIEW.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(130448)).Value
                    arrItem9(2) = "" & DTG_VIEW.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(130456)).Value
                    arrItem9(3) = "" & DTG_VIEW.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(130464)).Value
                    arrItem9(4) = "" & DTG_VIEW.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(130472)).Value
                    arrItem9(5) = "" & DTG_VIEW.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(130480)).Value
                    arrItem9(6) = "" & DTG_VIEW.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(130488)).Value
                    arrItem9(7) = "" & DTG_VIEW.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(130496)).Value
                    arrItem9(8) = "" & DTG_VIEW.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(130504)).Value
                    arrItem9(9) = "" & DTG_VIEW.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(130512)).Value
                    arrItem9(10) = "" & DTG_VIEW.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(130520)).Value
                    arrItem9(11) = "" & DTG_VIEW.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(130528)).Value
                    ' Assigning the new array replaces whatever Items held before.
                    DatabaseModule.Items = arrItem9

                Case StringTable2.GetString(257412)
                    ' An upper bound of 2 gives three elements; the next two cases build the same
                    ' three-element shape from different columns.
                    Dim arrItem7(2) As String
                    arrItem7(0) = DTG_VIEW.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(130548)).Value
                    arrItem7(1) = "" & DTG_VIEW.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(130556)).Value
                    arrItem7(2) = "" & DTG_VIEW.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(130564)).Value
                    DatabaseModule.Items = arrItem7

                Case StringTable2.GetString(257472)
                    Dim arrItem8(2) As String
                    arrItem8(0) = DTG_VIEW.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(130584)).Value
                    arrItem8(1) = "" & DTG_VIEW.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(130592)).Value
                    arrItem8(2) = "" & DTG_VIEW.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(130600)).Value
                    DatabaseModule.Items = arrItem8

                Case StringTable2.GetString(24949)
                    Dim arrItem6(2) As String
                    arrItem6(0) = DTG_VIEW.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(130620)).Value
                    arrItem6(1) = "" & DTG_VIEW.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(130628)).Value
                    arrItem6(2) = "" & DTG_VIEW.Rows(e.RowIndex).Cells(ResourceReader.ReadInt32(130636)).Value
                    DatabaseModule.Items = arrItem6

            End Select
            ' Closing sits inside the If, so the form only closes after a click that passed the
            ' row checks.
            Me.Close()
        End If
    End Sub


#End Region
End Class
