' Fills the supplier grid from a SQL query, optionally filtered by a search term the user enters
' for one column, then sets column visibility, captions and formats. The query starts from
' SqlSupplier and is built in the shared strsql field. With CtrlSearch, the column at ColSelected
' supplies the prompt caption and the WHERE and ORDER BY column; otherwise gSupDefaultSort orders
' the rows. The column setup runs after the DataTable is bound, by position and by name.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmSupplier
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub LoadSupplierGrid(Optional ByVal CtrlSearch As Boolean = False, Optional ByVal ColSelected As Long = Nothing)
        Dim I As Integer
        Dim Ds As DataTable
        modProgressBar.DisplayProgress()
        strsql = SqlSupplier
        If CtrlSearch Then
            Dim MySearch As String = InputBox(RS(32) & " " & cDeleteUnderline(DG.Columns(ColSelected).Caption))
            ' An empty entry, including a cancelled InputBox, leaves the query unfiltered and adds
            ' no ORDER BY.
            If Not MySearch = String.Empty Then
                ' Column 3 gets a trimmed prefix match, so "ab" finds "abc" but not "xab". Other
                ' columns get an untrimmed contains match. Single quotes are doubled in both
                ' cases.
                If ColSelected = 3 Then
                    strsql += " WHERE " & cDeleteUnderline(DG.Columns(ColSelected).Name) & " LIKE '" & MySearch.Trim.Replace("'", "''") & "%'"
                Else
                strsql += " WHERE " & cDeleteUnderline(DG.Columns(ColSelected).Name) & " LIKE '%" & MySearch.Replace("'", "''") & "%'"
                End If
                strsql += "ORDER BY " & cNameTableStock & "." & cDeleteUnderline(DG.Columns(ColSelected).Name)
            End If
        Else
            strsql += "ORDER BY " & gSupDefaultSort
        End If
        Ds = myDoSql.GetDataTable(strsql)
        Try
            ' Moves focus off the new-item row before the data source is replaced.
            If DG.GridControl.MainView.FocusedRowHandle = DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
                DG.GridControl.MainView.FocusedRowHandle = -1
            End If

            GridView1.GridControl.DataSource = Ds
            ' Only the Jet provider gets the numeric display format for supriceall.
            Select Case Support.DatabaseModule.Connection.Provider
                Case "Microsoft.Jet.OLEDB.4.0"
                    DG.Columns("supriceall").DisplayFormat.FormatString = "0,000.00"
                    DG.Columns("supriceall").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            End Select

            ' A VisibleIndex of -1 hides the column.
            DG.Columns(0).VisibleIndex = -1
            DG.Columns(supAllBook.ColumnName).VisibleIndex = -1
            DG.Columns(supAddress.ColumnName).VisibleIndex = -1
            DG.Columns(supDistrict.ColumnName).VisibleIndex = -1
            DG.Columns(supState.ColumnName).VisibleIndex = -1
            DG.Columns(supZip.ColumnName).VisibleIndex = -1
            DG.Columns(supTel.ColumnName).VisibleIndex = -1
            DG.Columns(supFax.ColumnName).VisibleIndex = -1
            DG.Columns(supPrefix.ColumnName).VisibleIndex = -1
            DG.Columns(supGroupDistinct.ColumnName).VisibleIndex = -1

            DG.Columns(1).Caption = RS(32) & " " & cDeleteUnderline(DG.Columns(1).Caption)
            DG.Columns(2).Caption = RS(33) & " " & cDeleteUnderline(DG.Columns(2).Caption)
            DG.Columns(3).Caption = RS(34) & " " & cDeleteUnderline(DG.Columns(3).Caption)
            DG.Columns(4).Caption = RS(35) & " " & cDeleteUnderline(DG.Columns(4).Caption)
            DG.Columns(5).Caption = RS(36) & " " & cDeleteUnderline(DG.Columns(5).Caption)
            ' Columns from index 5 on are shown at position index minus one, so column 7 lands at
            ' position 6. This re-shows address columns hidden above.
            If gSupWithAddress Then
                For I = 5 To DG.Columns.Count - 1
                    DG.Columns(I).VisibleIndex = I - 1
                Next
            End If

            Me.gvDg.OptionsBehavior.Editable = False
            GridView1.GridControl.Controls.Item(0).Controls.Item(4).Visible = False

            DG.Refresh()
            Me.Text = cDeleteUnderline(RS(31))
            myDoSql.DumpData()
        Catch ex2 As Exception
            MessageBox.Show(ex2.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
End Class
