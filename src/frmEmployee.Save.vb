Imports System.Data.OleDb
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data
Imports Support

Partial Public Class frmEmployee
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Class Members"

    ''' <summary>
    ''' Assigned from NewPrimaryKeyGetter in auto-id mode. In the other branch it is written as the
    ''' record key, and after saving it is passed to LoadEmployeeTable. It stays 0 if never
    ''' assigned.
    ''' </summary>
    Private _employeeId As Integer
    ''' <summary>
    ''' Chooses which of BuildEmployeeRecord's two statement shapes is built.
    ''' </summary>
    Private _autoIdEnabled As Boolean
    ''' <summary>
    ''' Used to fetch the new key and to run the finished statement.
    ''' </summary>
    Private _dataBase As New clsDataBase
    ''' <summary>
    ''' Used by ComboBoxKeyReader to turn the department and designation combos into stored keys.
    ''' </summary>
    Private _comboBoxData As New clsComboBoxData

#End Region

#Region "Class Methods"

    ''' <summary>
    ''' Save click handler. It assembles one statement in DatabaseModule.SqlText from a string
    ''' array, runs it, then reloads the grid through LoadEmployeeTable and resets the combos, the
    ''' control states and btnSave.
    ''' </summary>
    Private Sub BuildEmployeeRecord() Handles btnSave.Click
        Dim lstrInstructions As String()

        If _autoIdEnabled Then
            _employeeId = CInt(NewPrimaryKeyGetter.Invoke(_dataBase, StringTable2.GetString(78931)))

            ' Slot count and indexes come from ResourceReader. After the opening fragment, values
            ' are separated by fragment 22676 and closed with 21394. Text fields have their quotes
            ' doubled; combo values and flags pass through SelfHolder007.
            lstrInstructions = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(42268))
            lstrInstructions(ResourceReader.ReadInt32(42272)) = StringTable2.GetString(79052)
            lstrInstructions(ResourceReader.ReadInt32(42276)) = SelfHolder007.InvokeStatic(_employeeId)
            lstrInstructions(ResourceReader.ReadInt32(42280)) = StringTable2.GetString(22676)
            lstrInstructions(ResourceReader.ReadInt32(42284)) = Holder045.Invoke(txtEmployeeName).Replace("'", "''")
            lstrInstructions(ResourceReader.ReadInt32(42288)) = StringTable2.GetString(22676)
            lstrInstructions(ResourceReader.ReadInt32(42292)) = Holder045.Invoke(txtAddress).Replace("'", "''")
            lstrInstructions(ResourceReader.ReadInt32(42296)) = StringTable2.GetString(22676)
            lstrInstructions(ResourceReader.ReadInt32(42300)) = SelfHolder007.InvokeStatic(ComboBoxKeyReader.Invoke(_comboBoxData, cboDepartment, StringTable2.GetString(78546), StringTable2.GetString(77570), StringTable2.GetString(78569)))
            lstrInstructions(ResourceReader.ReadInt32(42304)) = StringTable2.GetString(22676)
            lstrInstructions(ResourceReader.ReadInt32(42308)) = SelfHolder007.InvokeStatic(ComboBoxKeyReader.Invoke(_comboBoxData, cboDesignation, StringTable2.GetString(78590), StringTable2.GetString(77640), StringTable2.GetString(78617)))
            lstrInstructions(ResourceReader.ReadInt32(42312)) = StringTable2.GetString(22676)
            lstrInstructions(ResourceReader.ReadInt32(42316)) = Holder045.Invoke(txtPhone).Replace("'", "''")
            lstrInstructions(ResourceReader.ReadInt32(42320)) = StringTable2.GetString(22676)
            lstrInstructions(ResourceReader.ReadInt32(42324)) = Holder045.Invoke(txtMobile).Replace("'", "''")
            lstrInstructions(ResourceReader.ReadInt32(42328)) = StringTable2.GetString(22676)
            lstrInstructions(ResourceReader.ReadInt32(42332)) = Holder045.Invoke(txtSalary).Replace("'", "''")
            lstrInstructions(ResourceReader.ReadInt32(42336)) = StringTable2.GetString(22676)
            lstrInstructions(ResourceReader.ReadInt32(42340)) = DateFormatter.Invoke(CurrentDateTimeReader.Invoke(), StringTable2.GetString(22572))
            lstrInstructions(ResourceReader.ReadInt32(42344)) = StringTable2.GetString(22676)
            lstrInstructions(ResourceReader.ReadInt32(42348)) = DateFormatter.Invoke(CurrentDateTimeReader.Invoke(), StringTable2.GetString(22572))
            lstrInstructions(ResourceReader.ReadInt32(42352)) = StringTable2.GetString(22676)
            lstrInstructions(ResourceReader.ReadInt32(42356)) = SelfHolder007.InvokeStatic(RecordStore.Flags.Active)
            lstrInstructions(ResourceReader.ReadInt32(42360)) = StringTable2.GetString(22676)
            lstrInstructions(ResourceReader.ReadInt32(42364)) = SelfHolder007.InvokeStatic(RecordStore.Flags.Active)
            lstrInstructions(ResourceReader.ReadInt32(42368)) = StringTable2.GetString(21394)
            DatabaseModule.SqlText = SharedHolder031.InvokeStatic(lstrInstructions)

        Else
            ' Each value follows its own named fragment. This shape carries one date and one
            ' Active flag, and it ends with _employeeId and an empty last slot, so the key must
            ' already hold the edited record's id.
            lstrInstructions = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(42372))
            lstrInstructions(ResourceReader.ReadInt32(42376)) = StringTable2.GetString(79394)
            lstrInstructions(ResourceReader.ReadInt32(42380)) = Holder045.Invoke(txtEmployeeName).Replace("'", "''")
            lstrInstructions(ResourceReader.ReadInt32(42384)) = StringTable2.GetString(79471)
            lstrInstructions(ResourceReader.ReadInt32(42388)) = Holder045.Invoke(txtAddress).Replace("'", "''")
            lstrInstructions(ResourceReader.ReadInt32(42392)) = StringTable2.GetString(79512)
            lstrInstructions(ResourceReader.ReadInt32(42396)) = SelfHolder007.InvokeStatic(ComboBoxKeyReader.Invoke(_comboBoxData, cboDepartment, StringTable2.GetString(78546), StringTable2.GetString(77570), StringTable2.GetString(78569)))
            lstrInstructions(ResourceReader.ReadInt32(42400)) = StringTable2.GetString(79547)
            lstrInstructions(ResourceReader.ReadInt32(42404)) = SelfHolder007.InvokeStatic(ComboBoxKeyReader.Invoke(_comboBoxData, cboDesignation, StringTable2.GetString(78590), StringTable2.GetString(77640), StringTable2.GetString(78617)))
            lstrInstructions(ResourceReader.ReadInt32(42408)) = StringTable2.GetString(79584)
            lstrInstructions(ResourceReader.ReadInt32(42412)) = Holder045.Invoke(txtPhone).Replace("'", "''")
            lstrInstructions(ResourceReader.ReadInt32(42416)) = StringTable2.GetString(79611)
            lstrInstructions(ResourceReader.ReadInt32(42420)) = Holder045.Invoke(txtMobile).Replace("'", "''")
            lstrInstructions(ResourceReader.ReadInt32(42424)) = StringTable2.GetString(79638)
            lstrInstructions(ResourceReader.ReadInt32(42428)) = Holder045.Invoke(txtSalary).Replace("'", "''")
            lstrInstructions(ResourceReader.ReadInt32(42432)) = StringTable2.GetString(61327)
            lstrInstructions(ResourceReader.ReadInt32(42436)) = DateFormatter.Invoke(CurrentDateTimeReader.Invoke(), StringTable2.GetString(22572))
            lstrInstructions(ResourceReader.ReadInt32(42440)) = StringTable2.GetString(61368)
            lstrInstructions(ResourceReader.ReadInt32(42444)) = SelfHolder007.InvokeStatic(RecordStore.Flags.Active)
            lstrInstructions(ResourceReader.ReadInt32(42448)) = StringTable2.GetString(79665)
            lstrInstructions(ResourceReader.ReadInt32(42452)) = SelfHolder007.InvokeStatic(_employeeId)
            lstrInstructions(ResourceReader.ReadInt32(42456)) = ""
            DatabaseModule.SqlText = SharedHolder031.InvokeStatic(lstrInstructions)
        End If

        ' The dialog is shown only when SqlStatementRunner returns True. The reload and resets
        ' below run whatever the result.
        If SqlStatementRunner.Invoke(_dataBase, DatabaseModule.SqlText) Then
            ModalDialogShower.Invoke(ReportContext.ActiveDocument.Message)
        End If

        DropDownStyleSetter.Invoke(cboDepartment, ResourceReader.ReadInt32(42460))
        DropDownStyleSetter.Invoke(cboDesignation, ResourceReader.ReadInt32(42464))
        ' If the ResourceReader flag is True and _employeeId happens to be 1, LoadEmployeeTable
        ' takes its text-search branch on txtSearch instead of filtering by id.
        GridBinder.Invoke(grdEmployees, LoadEmployeeTable(ResourceReader.ReadInt32(42468) <> 0, _employeeId))
        ConfigureGridColumns()
        SetControlsEnabled(ResourceReader.ReadInt32(42472) <> 0)
        Holder029.Invoke(btnSave, ResourceReader.ReadInt32(42476) <> 0)
        ControlVisibilitySetter.Invoke(btnSave, ResourceReader.ReadInt32(42480) <> 0)

    End Sub

    ''' <summary>
    ''' Reset-search click handler. Unlike the save path, it configures columns before reloading. It
    ''' then turns on footers, sets the group footer mode and adds total and group summaries on the
    ''' field named by 77712.
    ''' </summary>
    Private Sub ConfigureGridSummary(sender As Object, e As EventArgs) Handles btnResetSearch.Click
        ConfigureGridColumns()
        GridBinder.Invoke(grdEmployees, LoadEmployeeTable(ResourceReader.ReadInt32(42484) <> 0, ResourceReader.ReadInt32(42488)))
        FooterVisibilitySetter.Invoke(ProtectedSelfHolder123.Invoke(gvEmployees), ResourceReader.ReadInt32(42492) <> 0)
        GroupFooterModeSetter.Invoke(ProtectedSelfHolder123.Invoke(gvEmployees), CType(ResourceReader.ReadInt32(42496), GroupFooterShowMode))

        Dim lcolAmount As GridColumn = GridColumnFactory.Invoke()
        ' Fragment 77712 is the second column LoadEmployeeTable adds, a String column. The summary
        ' type comes from ResourceReader and the display format from fragment 31559.
        lcolAmount = CypressHolder.Invoke(UnitHolder.Invoke(gvEmployees), StringTable2.GetString(77712))
        SummaryTypeSetter.Invoke(ColumnSummaryItemGetter.Invoke(lcolAmount), CType(ResourceReader.ReadInt32(42500), SummaryItemType))
        SummaryDisplayFormatSetter.Invoke(ColumnSummaryItemGetter.Invoke(lcolAmount), StringTable2.GetString(31559))

        ' The group summary uses the same field, with its type also taken from ResourceReader.
        GroupSummaryItemCreator.Invoke(GroupSummaryGetter.Invoke(gvEmployees), CType(ResourceReader.ReadInt32(42504), SummaryItemType), StringTable2.GetString(77712))
    End Sub

#End Region

End Class
