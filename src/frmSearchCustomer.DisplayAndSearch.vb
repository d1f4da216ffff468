' Drives a customer search form: the search text is cleaned and passed to LoadCustomers, whose
' result is bound to GridControl1 before InitializeSearchGrid and QuasarHolder run on the form.
' BuildDisplayText assembles one display string from a display value, a customer name, a display
' name and a symbol, choosing the layout from two flag tests and from which names pass a test.
' GroupAllData sets footers and summaries on GridView3 for the field named by string-table entry
' 14163. HandleGroupChange reads that same field from the selected row into
' DatabaseModule.UserName and then closes the form, so the value stays reachable through the
' module after the form is gone.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports Support

Partial Public Class frmSearchCustomer
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The result comes from three levels of choice: a test on isDriverSearch, then a test on
    ''' searchType, then tests on customerName and displayName. Each layout fills a string array and
    ''' hands it to SharedHolder031. When neither name test passes, Display comes back as it is.
    ''' Example: if both flag tests pass, the customer test fails and the display test passes, the
    ''' array is Display, entry 69581, displayName, entry 69588, symbol.
    ''' </summary>
    Private Function BuildDisplayText(ByVal isDriverSearch As Boolean, ByVal searchType As Integer, ByVal Display As String, ByVal cutsomerName As String, ByVal displayName As String, ByVal symbol As String) As String
        Dim DispalyMember As String = String.Empty
        Dim displayData As String()
        ' When this test fails, the code drops to the final Else, which always includes every
        ' part.
        If If(isDriverSearch, 1, 0) = ResourceReader.ReadInt32(128712) Then
            Dim isMatch As Boolean
            ' LeadingNumberReader turns searchType into a number, and that number is compared with
            ' a stored double. The outcome only changes the label strings; the name tests below
            ' have the same shape in both branches.
            If If(LeadingNumberReader.Invoke(searchType) = ResourceReader.ReadDouble(128716), 1, 0) = ResourceReader.ReadInt32(128724) Then
                ' Each name is passed with an empty string to SlotHolder106, and the result is
                ' checked against stored values. When both checks pass, seven entries are set:
                ' both names and the symbol, each preceded by its own label.
                isMatch = (If(SlotHolder106.Invoke(cutsomerName, "", ResourceReader.ReadInt32(128728) <> 0) = ResourceReader.ReadInt32(128732), 1, 0) = ResourceReader.ReadInt32(128736)) And (If(SlotHolder106.Invoke(displayName, "", ResourceReader.ReadInt32(128740) <> 0) = ResourceReader.ReadInt32(128744), 1, 0) = ResourceReader.ReadInt32(128748))
                If isMatch Then
                    displayData = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(128752))
                    displayData(ResourceReader.ReadInt32(128756)) = Display
                    displayData(ResourceReader.ReadInt32(128760)) = StringTable2.GetString(69574)
                    displayData(ResourceReader.ReadInt32(128764)) = cutsomerName
                    displayData(ResourceReader.ReadInt32(128768)) = StringTable2.GetString(69581)
                    displayData(ResourceReader.ReadInt32(128772)) = displayName
                    displayData(ResourceReader.ReadInt32(128776)) = StringTable2.GetString(69588)
                    displayData(ResourceReader.ReadInt32(128780)) = symbol
                    DispalyMember = SharedHolder031.Invoke(displayData)
                Else
                    ' This check compares the displayName result directly, without the 1/0 wrap
                    ' used on the customer side. Going by the entries assigned below, this case
                    ' keeps the customer name and leaves out the display name.
                    isMatch = (If(SlotHolder106.Invoke(cutsomerName, "", ResourceReader.ReadInt32(128784) <> 0) = ResourceReader.ReadInt32(128788), 1, 0) = ResourceReader.ReadInt32(128792)) And (SlotHolder106.Invoke(displayName, "", ResourceReader.ReadInt32(128796) <> 0) = ResourceReader.ReadInt32(128800))
                    If isMatch Then
                        displayData = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(128804))
                        displayData(ResourceReader.ReadInt32(128808)) = Display
                        displayData(ResourceReader.ReadInt32(128812)) = StringTable2.GetString(69574)
                        displayData(ResourceReader.ReadInt32(128816)) = cutsomerName
                        displayData(ResourceReader.ReadInt32(128820)) = StringTable2.GetString(69588)
                        displayData(ResourceReader.ReadInt32(128824)) = symbol
                        DispalyMember = SharedHolder031.Invoke(displayData)
                    Else
                        ' This is the mirror case. The entries below keep the display name and
                        ' drop the customer name, with label 69581 in place of 69574.
                        isMatch = (SlotHolder106.Invoke(cutsomerName, "", ResourceReader.ReadInt32(128828) <> 0) = ResourceReader.ReadInt32(128832)) And (If(SlotHolder106.Invoke(displayName, "", ResourceReader.ReadInt32(128836) <> 0) = ResourceReader.ReadInt32(128840), 1, 0) = ResourceReader.ReadInt32(128844))
                        If isMatch Then
                            displayData = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(128848))
                            displayData(ResourceReader.ReadInt32(128852)) = Display
                            displayData(ResourceReader.ReadInt32(128856)) = StringTable2.GetString(69581)
                            displayData(ResourceReader.ReadInt32(128860)) = displayName
                            displayData(ResourceReader.ReadInt32(128864)) = StringTable2.GetString(69588)
                            displayData(ResourceReader.ReadInt32(128868)) = symbol
                            DispalyMember = SharedHolder031.Invoke(displayData)
                        Else
                            ' No layout matched, so no array is built and SharedHolder031 is never
                            ' called.
                            DispalyMember = Display
                        End If
                    End If
                End If
            Else
                ' This branch has the same structure as the one above, but the first label is
                ' entry 69591, and every later separator is entry 69588.
                isMatch = (If(SlotHolder106.Invoke(cutsomerName, "", ResourceReader.ReadInt32(128872) <> 0) = ResourceReader.ReadInt32(128876), 1, 0) = ResourceReader.ReadInt32(128880)) And (If(SlotHolder106.Invoke(displayName, "", ResourceReader.ReadInt32(128884) <> 0) = ResourceReader.ReadInt32(128888), 1, 0) = ResourceReader.ReadInt32(128892))
                If isMatch Then
                    displayData = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(128896))
                    displayData(ResourceReader.ReadInt32(128900)) = Display
                    displayData(ResourceReader.ReadInt32(128904)) = StringTable2.GetString(69591)
                    displayData(ResourceReader.ReadInt32(128908)) = cutsomerName
                    displayData(ResourceReader.ReadInt32(128912)) = StringTable2.GetString(69588)
                    displayData(ResourceReader.ReadInt32(128916)) = displayName
                    displayData(ResourceReader.ReadInt32(128920)) = StringTable2.GetString(69588)
                    displayData(ResourceReader.ReadInt32(128924)) = symbol
                    DispalyMember = SharedHolder031.Invoke(displayData)
                Else
                    isMatch = (If(SlotHolder106.Invoke(cutsomerName, "", ResourceReader.ReadInt32(128928) <> 0) = ResourceReader.ReadInt32(128932), 1, 0) = ResourceReader.ReadInt32(128936)) And (SlotHolder106.Invoke(displayName, "", ResourceReader.ReadInt32(128940) <> 0) = ResourceReader.ReadInt32(128944))
                    If isMatch Then
                        displayData = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(128948))
                        displayData(ResourceReader.ReadInt32(128952)) = Display
                        displayData(ResourceReader.ReadInt32(128956)) = StringTable2.GetString(69591)
                        displayData(ResourceReader.ReadInt32(128960)) = cutsomerName
                        displayData(ResourceReader.ReadInt32(128964)) = StringTable2.GetString(69588)
                        displayData(ResourceReader.ReadInt32(128968)) = symbol
                        DispalyMember = SharedHolder031.Invoke(displayData)
                    Else
                        ' Going by its entries, this case keeps only displayName, and entry 69588
                        ' comes right after Display.
                        isMatch = (SlotHolder106.Invoke(cutsomerName, "", ResourceReader.ReadInt32(128972) <> 0) = ResourceReader.ReadInt32(128976)) And (If(SlotHolder106.Invoke(displayName, "", ResourceReader.ReadInt32(128980) <> 0) = ResourceReader.ReadInt32(128984), 1, 0) = ResourceReader.ReadInt32(128988))
                        If isMatch Then
                            displayData = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(128992))
                            displayData(ResourceReader.ReadInt32(128996)) = Display
                            displayData(ResourceReader.ReadInt32(129000)) = StringTable2.GetString(69588)
                            displayData(ResourceReader.ReadInt32(129004)) = displayName
                            displayData(ResourceReader.ReadInt32(129008)) = StringTable2.GetString(69588)
                            displayData(ResourceReader.ReadInt32(129012)) = symbol
                            DispalyMember = SharedHolder031.Invoke(displayData)
                        Else
                            DispalyMember = Display
                        End If
                    End If
                End If
            End If
        Else
            ' When the isDriverSearch test fails, no name is checked. All three parts are joined
            ' with entry 69588 between each one, so empty names still take their slot.
            displayData = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(129016))
            displayData(ResourceReader.ReadInt32(129020)) = Display
            displayData(ResourceReader.ReadInt32(129024)) = StringTable2.GetString(69588)
            displayData(ResourceReader.ReadInt32(129028)) = cutsomerName
            displayData(ResourceReader.ReadInt32(129032)) = StringTable2.GetString(69588)
            displayData(ResourceReader.ReadInt32(129036)) = displayName
            displayData(ResourceReader.ReadInt32(129040)) = StringTable2.GetString(69588)
            displayData(ResourceReader.ReadInt32(129044)) = symbol
            DispalyMember = SharedHolder031.Invoke(displayData)
        End If
        Return DispalyMember
    End Function

    Private Sub HandleSearchClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' LoadCustomers gets arguments read from resources, and its result is bound before the
        ' grid is set up again. HandleTextKeyPress repeats these three steps in the same order, so
        ' a change to one path should be made to the other as well.
        GridBinder.Run(GridControl1, LoadCustomers(ResourceReader.ReadInt32(129048) <> 0, ResourceReader.ReadInt32(129052)))
        InitializeSearchGrid()
        QuasarHolder.Run(Me)
    End Sub

    Private Sub HandleTextKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' VB's Or does not short-circuit, so both tests on the txtSearch text always run. If
        ' either one passes, the key press is left alone and no reload happens.
        Dim result As Boolean = (SlotHolder106.Invoke(SelfHolder042.Invoke(Holder045.Run(txtSearch)), "", ResourceReader.ReadInt32(129056) <> 0) = ResourceReader.ReadInt32(129060)) Or (EmptyStringCheck.Invoke(SelfHolder042.Invoke(Holder045.Run(txtSearch))) = ResourceReader.ReadInt32(129064))
        If result Then
        Else
            ' Only the key character that equals the stored value starts the clean-and-search path
            ' below.
            result = InstanceHolder023.Run(e) = ResourceReader.ReadInt32(129068)
            If result Then
                KeyPressHandledSetter.Invoke(e, ResourceReader.ReadInt32(129072) <> 0)
                ' The text goes through FiscalYearHolder and then two TextReplacer calls. Each
                ' call is given a string-table entry and an empty string, and the final text is
                ' written back to txtSearch before LoadCustomers runs, so the load sees the
                ' cleaned text.
                SlotHolder075.Run(txtSearch, TextReplacer.Invoke(TextReplacer.Invoke(FiscalYearHolder.Invoke(SelfHolder042.Invoke(Holder045.Run(txtSearch)), StringTable2.GetString(232), "", ResourceReader.ReadInt32(129076), ResourceReader.ReadInt32(129080), CType(ResourceReader.ReadInt32(129084), CompareMethod)), StringTable2.GetString(10647), ""), StringTable2.GetString(10650), ""))
                GridBinder.Run(GridControl1, LoadCustomers(ResourceReader.ReadInt32(129088) <> 0, ResourceReader.ReadInt32(129092)))
                InitializeSearchGrid()
                QuasarHolder.Run(Me)
            End If
        End If
    End Sub

    Private Sub HandleCloseClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormCloser.Run(Me)
    End Sub

    Private Sub HandleSearchKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Only one key runs the search. PerformSearch receives the event before KeyHandledSetter
        ' changes it.
        If KeyCodeReader.Invoke(e) = ResourceReader.ReadInt32(129096) Then
            Me.PerformSearch(BoxedValueCopier.Invoke(sender), e)
            KeyHandledSetter.Invoke(e, ResourceReader.ReadInt32(129100) <> 0)
        End If
    End Sub

    Private Sub HandleNoOpEvent(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Public Sub GroupAllData()
        GridRefresher.Run(GridView3)
        ' Both options are set on the object that ProtectedSelfHolder123 returns for GridView3,
        ' and the view is refreshed before these settings are applied.
        FooterVisibilitySetter.Invoke(ProtectedSelfHolder123.Run(GridView3), ResourceReader.ReadInt32(129104) <> 0)
        GroupFooterModeSetter.Invoke(ProtectedSelfHolder123.Run(GridView3), CType(ResourceReader.ReadInt32(129108), GroupFooterShowMode))
        Dim col As GridColumn = GridColumnFactory.Invoke()
        ' The column from GridColumnFactory is replaced at once by a lookup of the field in entry
        ' 14163. That field is also used by the group summary below and by HandleGroupChange, so
        ' renaming it means updating all three.
        col = CypressHolder.Run(UnitHolder.Run(GridView3), StringTable2.GetString(14163))
        ' The column summary type and display format are set through the item that
        ' ColumnSummaryItemGetter returns for this column.
        SummaryTypeSetter.Run(ColumnSummaryItemGetter.Invoke(col), CType(ResourceReader.ReadInt32(129112), SummaryItemType))
        SummaryDisplayFormatSetter.Invoke(ColumnSummaryItemGetter.Invoke(col), StringTable2.GetString(31559))
        ' A group summary is added for the same field, with a summary type read separately from
        ' the column summary's type.
        Dim summaryItem As GridGroupSummaryItem = GroupSummaryItemCreator.Invoke(GroupSummaryGetter.Invoke(GridView3), CType(ResourceReader.ReadInt32(129116), SummaryItemType), StringTable2.GetString(14163))
    End Sub

    Private Sub HandleGroupChange(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' When the main view's row count equals the stored value, nothing is read and the form
        ' stays open.
        If ViewRowCountReader.Invoke(GridViewCaster.TryCastToGridView(MainViewGetter.Invoke(GridControl1))) = ResourceReader.ReadInt32(129120) Then
        Else
            ' The row handle is taken from the selected-handles array at a stored index, and its
            ' field-14163 cell is converted by SharedHolder062. The assignment has to come before
            ' FormCloser runs, because the value outlives the form only through DatabaseModule.
            DatabaseModule.UserName = SharedHolder062.Invoke(GridViewCellValueReader.Invoke(GridView3, SelectedRowHandlesReader.Invoke(GridView3)(ResourceReader.ReadInt32(129124)), StringTable2.GetString(14163)))
            FormCloser.Run(Me)
        End If
    End Sub

End Class
