Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views.Grid
Imports Support

Partial Public Class frmEmployee
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Load handler. It applies a font built from ResourceReader values, then picks one of two
    ''' window layouts by AppFlags.WorkspaceMode. After that it clears lblActive, sets the enabled
    ''' state of the controls and paints the header with the control face colour.
    ''' </summary>
    Private Sub HandleEmployeeLoad(sender As Object, e As EventArgs) Handles Me.Load
        WindowFontHolder.Invoke(CharSetFontFactory.Invoke(StringTable2.GetString(538), ResourceReader.ReadSingle(41588), CType(ResourceReader.ReadInt32(41592), FontStyle), CType(ResourceReader.ReadInt32(41596), GraphicsUnit), CByte(ResourceReader.ReadInt32(41600))))
        If AppFlags.WorkspaceMode Then
            ' The workspace layout sets only search-panel visibility, the maximize box and the
            ' control box, so dock and border style keep their designer values.
            ControlVisibilitySetter.Invoke(Me.SearchPanel, ResourceReader.ReadInt32(41604) <> 0)
            MaximizeBoxSetter.Invoke(Me, ResourceReader.ReadInt32(41608) <> 0)
            ControlBoxSetter.Invoke(Me, ResourceReader.ReadInt32(41612) <> 0)
        Else
            ' Outside workspace mode the form also gets a dock style, a border style and a
            ' minimize-box setting, each read from ResourceReader.
            DockSetter.Invoke(Me, CType(ResourceReader.ReadInt32(41616), DockStyle))
            FormBorderStyleSetter.Invoke(Me, CType(ResourceReader.ReadInt32(41620), FormBorderStyle))
            ControlVisibilitySetter.Invoke(Me.SearchPanel, ResourceReader.ReadInt32(41624) <> 0)
            ControlBoxSetter.Invoke(Me, ResourceReader.ReadInt32(41628) <> 0)
            MaximizeBoxSetter.Invoke(Me, ResourceReader.ReadInt32(41632) <> 0)
            MinimizeBoxSetter.Invoke(Me, ResourceReader.ReadInt32(41636) <> 0)
        End If
        ControlTextSetter.Invoke(Me.lblActive, "")
        Me.SetControlsEnabled(ResourceReader.ReadInt32(41640) <> 0)
        ControlBackColorSetter.Invoke(Me.pnlHeader, ControlFaceColorGetter.Invoke())
    End Sub
    Private Sub HandleFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' ObjectDisposer runs before FormRefresher, both on this form.
        ObjectDisposer.Invoke(Me) : FormRefresher.Invoke(Me)
    End Sub
    ''' <summary>
    ''' Follows the same three query branches as LoadEmployeeTable, but fills a table through
    ''' DataTableLoader and binds it straight to gridEmployees. It then writes the row count to
    ''' lblActive and sets up grid columns. Any exception is caught and shown, not rethrown.
    ''' </summary>
    Private Sub RefreshEmployeeList(Optional ByVal bysearch As Boolean = False, Optional ByVal FilterValue As Long = 0)
        DatabaseModule.SqlText = StringTable2.GetString(76141)
        Dim Dta As System.Data.DataTable
        Dim Reader As OleDbDataReader = Nothing
        Dim ParamValue() As String
        Dim RowCount As Integer
        Dim GridView1 As GridView
        Dim IsMatch As Boolean
        If bysearch Then
            IsMatch = FilterValue = ResourceReader.ReadInt32(41644)
            If IsMatch Then
                ' The array size and each slot index come from ResourceReader. String-table
                ' fragments alternate with the Holder045 value of ucCl1, placed seven times, and
                ' SharedHolder031 joins the slots into the final text.
                ParamValue = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(41648))
                ParamValue(ResourceReader.ReadInt32(41652)) = DatabaseModule.SqlText
                ParamValue(ResourceReader.ReadInt32(41656)) = StringTable2.GetString(76885)
                ParamValue(ResourceReader.ReadInt32(41660)) = Holder045.Apply(Me.ucCl1)
                ParamValue(ResourceReader.ReadInt32(41664)) = StringTable2.GetString(76946)
                ParamValue(ResourceReader.ReadInt32(41668)) = Holder045.Apply(Me.ucCl1)
                ParamValue(ResourceReader.ReadInt32(41672)) = StringTable2.GetString(77007)
                ParamValue(ResourceReader.ReadInt32(41676)) = Holder045.Apply(Me.ucCl1)
                ParamValue(ResourceReader.ReadInt32(41680)) = StringTable2.GetString(77068)
                ParamValue(ResourceReader.ReadInt32(41684)) = Holder045.Apply(Me.ucCl1)
                ParamValue(ResourceReader.ReadInt32(41688)) = StringTable2.GetString(77133)
                ParamValue(ResourceReader.ReadInt32(41692)) = Holder045.Apply(Me.ucCl1)
                ParamValue(ResourceReader.ReadInt32(41696)) = StringTable2.GetString(77182)
                ParamValue(ResourceReader.ReadInt32(41700)) = Holder045.Apply(Me.ucCl1)
                ParamValue(ResourceReader.ReadInt32(41704)) = StringTable2.GetString(69425)
                ParamValue(ResourceReader.ReadInt32(41708)) = Holder045.Apply(Me.ucCl1)
                ParamValue(ResourceReader.ReadInt32(41712)) = StringTable2.GetString(77229)
                DatabaseModule.SqlText = SharedHolder031.Invoke(ParamValue)
            Else
                ' The non-matching filter value goes through SlotHolder009 and sits between the
                ' same two fragments that LoadEmployeeTable uses for its id filter.
                DatabaseModule.SqlText = SharedHolder138.Invoke(DatabaseModule.SqlText, StringTable2.GetString(77322), SlotHolder009.Invoke(FilterValue), StringTable2.GetString(77371))
            End If
        Else
            ' The unfiltered suffix here is fragment 77460, while LoadEmployeeTable uses 77669, so
            ' the two full-list queries can differ.
            DatabaseModule.SqlText = DayHolder.Invoke(DatabaseModule.SqlText, StringTable2.GetString(77460))
        End If
        Try
            ' The connection is opened only when its state, read as an Integer, equals a
            ' ResourceReader value.
            IsMatch = CInt(ConnectionStateReader.Invoke(DatabaseModule.Connection)) = ResourceReader.ReadInt32(41716)
            If IsMatch Then ConnectionOpener.Invoke(DatabaseModule.Connection)
            DatabaseModule.Command = ConnectionCommandFactory.Invoke(DatabaseModule.SqlText, DatabaseModule.Connection)
            Reader = CommandReaderExecutor.Invoke(DatabaseModule.Command)
            Dta = DataTableFactory.Invoke()
            DataTableLoader.Apply(Dta, Reader)
            GridBinder.Apply(Me.gridEmployees, Dta)
            Dim CountLabel As Label = Me.lblActive
            Dim CountPrefix As String = StringTable2.GetString(29531)
            ' RowCount is taken from Dta before the table is disposed. The label reads prefix
            ' 29531, then the count formatted with 35940, then suffix 35949.
            RowCount = DataRowCountReader.Apply(CommentHolder.Apply(Dta))
            ControlTextSetter.Invoke(CountLabel, InstanceHolder095.Invoke(CountPrefix, ValueFormatter.Invoke(RowCount, StringTable2.GetString(35940)), StringTable2.GetString(35949)))
            ' Runs after the table has been bound and counted.
            ObjectDisposer.Invoke(Dta)
            GridView1 = Me.EmployeeView
            ' Some columns are found by an index from ResourceReader and others by field name.
            ' Each gets either a ProtectedSelfHolder090 call with a string-table value or a
            ' ReceiptPrinter2 call with a Boolean from ResourceReader.
            ProtectedSelfHolder090.Apply(Holder1032.Apply(UnitHolder.Apply(GridView1), ResourceReader.ReadInt32(41720)), StringTable2.GetString(11660))
            ReceiptPrinter2.Apply(Holder1032.Apply(UnitHolder.Apply(GridView1), ResourceReader.ReadInt32(41724)), ResourceReader.ReadInt32(41728) <> 0)
            ProtectedSelfHolder090.Apply(Holder1032.Apply(UnitHolder.Apply(GridView1), ResourceReader.ReadInt32(41732)), StringTable2.GetString(43537))
            ProtectedSelfHolder090.Apply(CypressHolder.Apply(UnitHolder.Apply(GridView1), StringTable2.GetString(11681)), StringTable2.GetString(77547))
            ProtectedSelfHolder090.Apply(CypressHolder.Apply(UnitHolder.Apply(GridView1), StringTable2.GetString(77570)), StringTable2.GetString(75912))
            ProtectedSelfHolder090.Apply(CypressHolder.Apply(UnitHolder.Apply(GridView1), StringTable2.GetString(77595)), StringTable2.GetString(44375))
            ProtectedSelfHolder090.Apply(CypressHolder.Apply(UnitHolder.Apply(GridView1), StringTable2.GetString(77608)), StringTable2.GetString(77619))
            ReceiptPrinter2.Apply(CypressHolder.Apply(UnitHolder.Apply(GridView1), StringTable2.GetString(77640)), ResourceReader.ReadInt32(41736) <> 0)
            ReceiptPrinter2.Apply(CypressHolder.Apply(UnitHolder.Apply(GridView1), StringTable2.GetString(65125)), ResourceReader.ReadInt32(41740) <> 0)
            GridView1 = SharedGridViewHolder.Grid
        Catch ex As Exception
            If Reader IsNot Nothing AndAlso Not Reader.IsClosed Then ReaderCloser.Invoke(Reader)
            MessageShower.Invoke(ExceptionMessageReader.Invoke(ex))
        End Try
        ' Outside the Try, so ucCl1 is reset after both success and failure.
        TextResetter.Invoke(Me.ucCl1)
    End Sub
End Class
