' Sets up the detail-management form and reacts to key presses on txtCode. On load it builds the
' window font and picks the form's name by testing DatabaseModule.Caption against a chain of
' string-table entries. It then clears txtSearch, loads the grid and sets which controls are
' enabled. Almost every size, flag, style and comparison target comes from ResourceReader at fixed
' offsets, so behaviour changes with that data as well as with the code. The key-press handler
' reads and rewrites txtSearch, not txtCode, before reloading the grid.
Imports Support

Partial Public Class frmManageDetail
   Inherits DevExpress.XtraEditors.XtraForm


   Private Sub frmManageDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

      ' The font name is a string-table entry, and its size, style, unit and character set are
      ' read from resources; WindowFontHolder keeps the font until WindowFontApplier.Apply(Me)
      ' runs after the name branches.
      WindowFontHolder.Invoke(CharSetFontFactory.Invoke(StringTable2.GetString(538), _
                ResourceReader.ReadSingle(84716), _
                CType(ResourceReader.ReadInt32(84720), System.Drawing.FontStyle), _
                CType(ResourceReader.ReadInt32(84724), System.Drawing.GraphicsUnit), _
                CByte(ResourceReader.ReadInt32(84728))))

      ' IsReaderOpen is set before Caption is read, so the caption seen below follows that flag.
      DatabaseModule.IsReaderOpen = ResourceReader.ReadInt32(84732) <> 0
      ' The caption is read once, and every branch below compares this same copy.
      Dim caption As String = DatabaseModule.Caption
      Dim location As System.Drawing.Point

      ' Each branch passes the caption, a string-table entry and a resource flag to
      ' SlotHolder106.Evaluate and compares the result with a resource integer. The first match
      ' sets the form name; if none match, the name is left unchanged.
      If SlotHolder106.Evaluate(caption, StringTable2.GetString(81709), ResourceReader.ReadInt32(84736) <> 0) = ResourceReader.ReadInt32(84740) Then
         FormNameSetter.Apply(Me, StringTable2.GetString(179051))
      ElseIf SlotHolder106.Evaluate(caption, StringTable2.GetString(82066), ResourceReader.ReadInt32(84744) <> 0) = ResourceReader.ReadInt32(84748) Then
         FormNameSetter.Apply(Me, StringTable2.GetString(179090))
      ElseIf SlotHolder106.Evaluate(caption, StringTable2.GetString(179127), ResourceReader.ReadInt32(84752) <> 0) = ResourceReader.ReadInt32(84756) Then
         FormNameSetter.Apply(Me, StringTable2.GetString(179144))
      ElseIf SlotHolder106.Evaluate(caption, StringTable2.GetString(179195), ResourceReader.ReadInt32(84760) <> 0) = ResourceReader.ReadInt32(84764) Then
         FormNameSetter.Apply(Me, StringTable2.GetString(179218))
      ElseIf SlotHolder106.Evaluate(caption, StringTable2.GetString(179255), ResourceReader.ReadInt32(84768) <> 0) = ResourceReader.ReadInt32(84772) Then
         FormNameSetter.Apply(Me, StringTable2.GetString(179272))
      ElseIf SlotHolder106.Evaluate(caption, StringTable2.GetString(179307), ResourceReader.ReadInt32(84776) <> 0) = ResourceReader.ReadInt32(84780) Then
         FormNameSetter.Apply(Me, StringTable2.GetString(179316))
      ElseIf SlotHolder106.Evaluate(caption, StringTable2.GetString(62543), ResourceReader.ReadInt32(84784) <> 0) = ResourceReader.ReadInt32(84788) Then
         FormNameSetter.Apply(Me, StringTable2.GetString(179357))
         ' The location Point is reused. Here its two values are converted into btnSelect's size,
         ' and then it is refilled as the button's position. Only this branch changes btnSelect's
         ' geometry.
         PointSetter.Invoke(location, ResourceReader.ReadInt32(84792), ResourceReader.ReadInt32(84796))
         ControlSizeSetter.Invoke(btnSelect, PointToSizeConverter.Evaluate(location))
         PointSetter.Invoke(location, ResourceReader.ReadInt32(84800), ResourceReader.ReadInt32(84804))
         ControlLocationSetter.Invoke(btnSelect, location)
      ElseIf SlotHolder106.Evaluate(caption, StringTable2.GetString(24949), ResourceReader.ReadInt32(84808) <> 0) = ResourceReader.ReadInt32(84812) Then
         FormNameSetter.Apply(Me, StringTable2.GetString(179396))
      ElseIf SlotHolder106.Evaluate(caption, StringTable2.GetString(179433), ResourceReader.ReadInt32(84816) <> 0) = ResourceReader.ReadInt32(84820) Then
         FormNameSetter.Apply(Me, StringTable2.GetString(179448))
      End If

      WindowFontApplier.Apply(Me)
      ' txtSearch is emptied before the first grid load and before the enabled states are set.
      SlotHolder075.Apply(txtSearch, "")
      LoadDetailGrid(ResourceReader.ReadInt32(84824) <> 0)
      SetControlsEnabled(ResourceReader.ReadInt32(84828) <> 0)

   End Sub

   Private Sub ConfigureGridView()

      ' The local grid alias and dgvDetailVoucher refer to the same control, so setters given
      ' either one act on the same grid.
      Dim grid As DataGridView = dgvDetailVoucher

      RowAddFlagSetter.Invoke(grid, ResourceReader.ReadInt32(84832) <> 0)
      AllowUserToDeleteRowsSetter.Invoke(grid, ResourceReader.ReadInt32(84836) <> 0)
      AllowUserToResizeRowsSetter.Invoke(grid, ResourceReader.ReadInt32(84840) <> 0)
      ColumnReorderFlagSetter.Invoke(grid, ResourceReader.ReadInt32(84844) <> 0)
      DataGridViewMultiSelectSetter.Invoke(grid, ResourceReader.ReadInt32(84848) <> 0)
      GridSelectionModeSetter.Invoke(grid, CType(ResourceReader.ReadInt32(84852), DataGridViewSelectionMode))
      GridReadOnlySetter.Apply(grid, ResourceReader.ReadInt32(84856) <> 0)
      GridFontSetter.Invoke(grid, SharedHolder015.Evaluate(StringTable2.GetString(538), ResourceReader.ReadSingle(84860)))
      ' Both row heights are set on the object returned by RowTemplateReader, not on existing
      ' rows.
      RowHeightSetter.Invoke(RowTemplateReader.Invoke(grid), ResourceReader.ReadInt32(84864))
      RowMinimumHeightSetter.Invoke(RowTemplateReader.Invoke(grid), ResourceReader.ReadInt32(84868))
      ColumnHeadersHeightSetter.Invoke(grid, ResourceReader.ReadInt32(84872))
      SummaryPanel.Apply(RowHeadersCellStyleGetter.Invoke(grid), RowHeaderSelectionColorGetter.Evaluate())
      RowHeadersVisibleSetter.Invoke(grid, ResourceReader.ReadInt32(84876) <> 0)
      AutoSizeColumnsModeSetter.Invoke(dgvDetailVoucher, CType(ResourceReader.ReadInt32(84880), DataGridViewAutoSizeColumnsMode))

      ' The header style object is fetched once and then changed in place: its back colour, a
      ' white selection fore colour, and a font built from the grid's font with a resource style.
      Dim cellStyle As DataGridViewCellStyle = ColumnHeadersStyleGetter.Invoke(grid)
      SummaryPanel.Apply(cellStyle, HighlightColorGetter.Create())
      SelectionForeColorSetter.Invoke(cellStyle, WhiteColorGetter.Invoke())
      CellStyleFontSetter.Invoke(cellStyle, StyledFontFactory.Evaluate(FontGetter.Apply(dgvDetailVoucher), CType(ResourceReader.ReadInt32(84884), System.Drawing.FontStyle)))
      cellStyle = CellStyleHolder.CellStyle

      ColumnHeadersHeightSizeModeSetter.Invoke(grid, CType(ResourceReader.ReadInt32(84888), DataGridViewColumnHeadersHeightSizeMode))
      grid = SharedDataGridViewHolder.Value

   End Sub

   ''' <summary>
   ''' btnAdd and btnEdit take bEnabled directly. For the other four buttons, bEnabled is turned
   ''' into 1 or 0 and compared with a resource integer, so a button follows the flag when the
   ''' stored value is 1 and opposes it when the value is 0. For example, bEnabled True gives 1,
   ''' which against a stored 0 disables the button.
   ''' </summary>
   Private Sub SetControlsEnabled(ByVal bEnabled As Boolean)
      EnabledStateSetter.Apply(btnAdd, bEnabled)
      EnabledStateSetter.Apply(btnEdit, bEnabled)
      EnabledStateSetter.Apply(btnSave, If(bEnabled, 1, 0) = ResourceReader.ReadInt32(84892))
      EnabledStateSetter.Apply(btnAbort, If(bEnabled, 1, 0) = ResourceReader.ReadInt32(84896))
      EnabledStateSetter.Apply(btnDelete, If(bEnabled, 1, 0) = ResourceReader.ReadInt32(84900))
      EnabledStateSetter.Apply(btnRefresh, If(bEnabled, 1, 0) = ResourceReader.ReadInt32(84904))
      ' txtEntry is cleared on every call, whichever state is requested.
      SlotHolder075.Apply(txtEntry, "")

      ' One of two stored triples of flags is chosen for txtSearch, btnSelect and txtEntry, again
      ' by comparing the 0/1 form of bEnabled with a resource value.
      If If(bEnabled, 1, 0) = ResourceReader.ReadInt32(84908) Then
         Holder029.Apply(txtSearch, ResourceReader.ReadInt32(84912) <> 0)
         Holder029.Apply(btnSelect, ResourceReader.ReadInt32(84916) <> 0)
         Holder029.Apply(txtEntry, ResourceReader.ReadInt32(84920) <> 0)
      Else
         Holder029.Apply(txtSearch, ResourceReader.ReadInt32(84924) <> 0)
         Holder029.Apply(btnSelect, ResourceReader.ReadInt32(84928) <> 0)
         Holder029.Apply(txtEntry, ResourceReader.ReadInt32(84932) <> 0)
      End If
   End Sub

   Private Sub HandleInputKeyPress(ByVal vSender As Object, ByVal e As KeyPressEventArgs) Handles txtCode.KeyPress

      ' VB's Or evaluates both tests on the txtSearch text. If either matches, the empty branch
      ' runs and the key press is left untouched.
      If SlotHolder106.Evaluate(SelfHolder042.Evaluate(Holder045.Apply(txtSearch)), "", ResourceReader.ReadInt32(84936) <> 0) = ResourceReader.ReadInt32(84940) Or EmptyStringCheck.Evaluate(SelfHolder042.Evaluate(Holder045.Apply(txtSearch))) = ResourceReader.ReadInt32(84944) Then

      ElseIf InstanceHolder023.Apply(e) = ResourceReader.ReadInt32(84948) Then
         ' When the key test matches, the key press is marked handled before the search text is
         ' rewritten.
         KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(84952) <> 0)
         ' Each of the three calls passes the current txtSearch text, a string-table entry, an
         ' empty string, two resource integers and a CompareMethod, then writes the result back.
         ' Each call therefore works on the output of the one before, and their order matters.
         SlotHolder075.Apply(txtSearch, FiscalYearHolder.Evaluate(SelfHolder042.Evaluate(Holder045.Apply(txtSearch)), StringTable2.GetString(232), "", ResourceReader.ReadInt32(84956), ResourceReader.ReadInt32(84960), CType(ResourceReader.ReadInt32(84964), CompareMethod)))
         SlotHolder075.Apply(txtSearch, FiscalYearHolder.Evaluate(SelfHolder042.Evaluate(Holder045.Apply(txtSearch)), StringTable2.GetString(10647), "", ResourceReader.ReadInt32(84968), ResourceReader.ReadInt32(84972), CType(ResourceReader.ReadInt32(84976), CompareMethod)))
         SlotHolder075.Apply(txtSearch, FiscalYearHolder.Evaluate(SelfHolder042.Evaluate(Holder045.Apply(txtSearch)), StringTable2.GetString(10650), "", ResourceReader.ReadInt32(84980), ResourceReader.ReadInt32(84984), CType(ResourceReader.ReadInt32(84988), CompareMethod)))
         ' The grid is reloaded only on this branch, after all three rewrites.
         LoadDetailGrid(ResourceReader.ReadInt32(84992) <> 0)
      End If

   End Sub
End Class
