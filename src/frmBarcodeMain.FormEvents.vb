' Sets up and drives the form: on load it applies the window font and frame settings from the
' constant table, fills the selection combo boxes, prepares the results grid and gives the search
' box its autocomplete list. Suggestions come from LoadRecords, which refills the DatabaseModule
' DataSet through an OLE DB adapter and copies one column of one table into the list.
' DatabaseModule's connection, command, adapter and DataSet are shared state that each load
' replaces. Key presses can print or close the form, and the form disposes itself once closed.
Imports DevExpress.XtraEditors
Imports Support

Partial Public Class frmBarcodeMain
    Inherits XtraForm

    ''' <summary>
    ''' Filled with its two entries in FillSelectionLists, like the other combo boxes there.
    ''' </summary>
    Friend WithEvents BarcodeShapeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents SettingsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents DataGrid2 As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents ElephantItem As DevComponents.DotNetBar.ButtonItem

    ''' <summary>
    ''' Ignores both its sender and its event arguments and passes only SearchBox on to Holder043.
    ''' </summary>
    Private Sub ValidateInput(sender As Object, e As EventArgs)
        Holder043.Invoke(SearchBox)
    End Sub

    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Dim keyCode As Keys = KeyCodeReader.Invoke(e)

        ' VB Select Case never falls through, so the empty first case and the Exit Sub case both
        ' just end the handler, because nothing follows End Select.
        Select Case CInt(keyCode)
            Case Support.ConstantTable.ReadInt32(4644)
            Case Support.ConstantTable.ReadInt32(4648), Support.ConstantTable.ReadInt32(4652), Support.ConstantTable.ReadInt32(4656)
                Exit Sub
            Case Support.ConstantTable.ReadInt32(4660)
                ' The key event's sender and arguments are passed straight on to PrintBarcodes.
                Call PrintBarcodes(sender, e)
            Case Support.ConstantTable.ReadInt32(4664)
                FormCloser.Invoke(Me)
        End Select
    End Sub

    ''' <summary>
    ''' The font and frame must be set before the lists and grid are filled, and the autocomplete
    ''' list is attached only after LoadRecords has filled it.
    ''' </summary>
    Private Sub InitializeForm(sender As Object, e As EventArgs) Handles MyBase.Load
        WindowFontHolder.Invoke(CharSetFontFactory.Invoke(StringTable2.GetString(538), Support.ConstantTable.ReadSingle(4668), CType(Support.ConstantTable.ReadInt32(4672), FontStyle), CType(Support.ConstantTable.ReadInt32(4676), GraphicsUnit), CByte(Support.ConstantTable.ReadInt32(4680))))
        ControlBoxSetter.Invoke(Me, Support.ConstantTable.ReadInt32(4684) <> 0)
        MaximizeBoxSetter.Invoke(Me, Support.ConstantTable.ReadInt32(4688) <> 0)
        MinimizeBoxSetter.Invoke(Me, Support.ConstantTable.ReadInt32(4692) <> 0)
        FormBorderStyleSetter.Invoke(Me, CType(Support.ConstantTable.ReadInt32(4696), FormBorderStyle))
        DockSetter.Invoke(Me, CType(Support.ConstantTable.ReadInt32(4700), DockStyle))
        FormNameSetter.Invoke(Me, StringTable2.GetString(6389))
        ControlBackColorSetter.Invoke(CaptionLabel, ControlFaceColorGetter.Invoke())

        Call FillSelectionLists()
        Call SetupResultsGrid()

        ControlVisibilitySetter.Invoke(FirstOption, Support.ConstantTable.ReadInt32(4704) <> 0)
        ControlVisibilitySetter.Invoke(SecondOption, Support.ConstantTable.ReadInt32(4708) <> 0)
        ' The flag lives on AppFlags rather than on the form, so it outlasts this form instance.
        AppFlags.StateFlag = Support.ConstantTable.ReadInt32(4712) <> 0

        AutoCompleteModeSetter.Invoke(SearchBox, CType(Support.ConstantTable.ReadInt32(4716), AutoCompleteMode))
        TextBoxAutoCompleteSourceSetter.Invoke(SearchBox, CType(Support.ConstantTable.ReadInt32(4720), AutoCompleteSource))

        ' The collection is filled before it is handed to SearchBox. If loading fails, the error
        ' is only shown, so an empty or partly filled list is still attached.
        Dim suggestions As AutoCompleteStringCollection = AutoCompleteListFactory.Execute()
        Call LoadRecords(suggestions)
        AutoCompleteSourceSetter.Invoke(SearchBox, suggestions)
    End Sub

    Private Sub FillSelectionLists()
        ColumnStyleWidthSetter.Invoke(FirstColumnStyleGetter.Invoke(HeaderControl), Support.ConstantTable.ReadSingle(4724))
        ControlTextSetter.Invoke(CaptionLabel, StringTable2.GetString(6474))
        Holder029.Invoke(FirstOption, Support.ConstantTable.ReadInt32(4728) <> 0)

        ' VB reads the start, end and step once on entry, so the combo gets every value from the
        ' first bound to the last in fixed steps.
        For firstIndex As Integer = Support.ConstantTable.ReadInt32(4732) To Support.ConstantTable.ReadInt32(4740) Step Support.ConstantTable.ReadInt32(4736)
            ComboItemAdder.Invoke(ComboBoxItemsGetter.Invoke(FirstCombo), firstIndex)
        Next
        DropDownStyleSetter.Invoke(FirstCombo, Support.ConstantTable.ReadInt32(4744))

        For secondIndex As Integer = Support.ConstantTable.ReadInt32(4748) To Support.ConstantTable.ReadInt32(4756) Step Support.ConstantTable.ReadInt32(4752)
            ComboItemAdder.Invoke(ComboBoxItemsGetter.Invoke(SecondCombo), secondIndex)
        Next
        DropDownStyleSetter.Invoke(SecondCombo, Support.ConstantTable.ReadInt32(4760))

        ComboItemAdder.Invoke(ComboBoxItemsGetter.Invoke(ThirdCombo), StringTable2.GetString(6523))
        ComboItemAdder.Invoke(ComboBoxItemsGetter.Invoke(ThirdCombo), StringTable2.GetString(6550))
        ComboItemAdder.Invoke(ComboBoxItemsGetter.Invoke(ThirdCombo), StringTable2.GetString(6569))
        DropDownStyleSetter.Invoke(ThirdCombo, Support.ConstantTable.ReadInt32(4764))

        ComboItemAdder.Invoke(ComboBoxItemsGetter.Invoke(FourthCombo), StringTable2.GetString(6584))
        ComboItemAdder.Invoke(ComboBoxItemsGetter.Invoke(FourthCombo), StringTable2.GetString(6609))
        ComboItemAdder.Invoke(ComboBoxItemsGetter.Invoke(FourthCombo), StringTable2.GetString(6632))
        DropDownStyleSetter.Invoke(FourthCombo, Support.ConstantTable.ReadInt32(4768))

        ComboItemAdder.Invoke(ComboBoxItemsGetter.Invoke(BarcodeShapeCombo), StringTable2.GetString(6655))
        ComboItemAdder.Invoke(ComboBoxItemsGetter.Invoke(BarcodeShapeCombo), StringTable2.GetString(6696))
        DropDownStyleSetter.Invoke(BarcodeShapeCombo, Support.ConstantTable.ReadInt32(4772))

        ' ConfigLevel is narrowed to a Byte here, so the table value must lie from 0 to 255.
        ConfigLevel = CByte(Support.ConstantTable.ReadInt32(4776))
        Holder029.Invoke(FirstCombo, Support.ConstantTable.ReadInt32(4780) <> 0)
        Holder029.Invoke(SecondCombo, Support.ConstantTable.ReadInt32(4784) <> 0)
    End Sub

    ''' <summary>
    ''' Repeats the load-time autocomplete setup. Each call builds a new suggestion list from a
    ''' fresh query rather than adding to the old one.
    ''' </summary>
    Private Sub ConfigureAutoComplete()
        AutoCompleteModeSetter.Invoke(SearchBox, CType(Support.ConstantTable.ReadInt32(4788), AutoCompleteMode))
        TextBoxAutoCompleteSourceSetter.Invoke(SearchBox, CType(Support.ConstantTable.ReadInt32(4792), AutoCompleteSource))

        Dim suggestions As AutoCompleteStringCollection = AutoCompleteListFactory.Execute()
        Call LoadRecords(suggestions)
        AutoCompleteSourceSetter.Invoke(SearchBox, suggestions)
    End Sub

    Private Sub LoadRecords(suggestions As AutoCompleteStringCollection)
        Dim row As DataRow

        ' A new DataSet is created on every call, so rows from an earlier load never mix with this
        ' one.
        DatabaseModule.DataSet = DataSetFactory.Invoke()
        ' The connection is opened only when its state matches the table value; in any other state
        ' it is used as it is.
        If CInt(ConnectionStateReader.Invoke(DatabaseModule.Connection)) = Support.ConstantTable.ReadInt32(4796) Then ConnectionOpener.Invoke(DatabaseModule.Connection)

        Try
            ' SecondOption picks which of the two stored queries is run, so both queries must
            ' yield the table and column read below.
            If BoolConverter.Invoke(SecondOption) Then
                DatabaseModule.Command = ConnectionCommandFactory.Invoke(StringTable2.GetString(6739), DatabaseModule.Connection)
            Else
                DatabaseModule.Command = ConnectionCommandFactory.Invoke(StringTable2.GetString(6866), DatabaseModule.Connection)
            End If

            DatabaseModule.Adapter = OleDbDataAdapterFactory.InvokeStatic(DatabaseModule.Command)
            DataSetFiller.Invoke(DatabaseModule.Adapter, DatabaseModule.DataSet)

            ' Only one table, chosen by index, is read, and from each row one column is passed
            ' through SelfHolder134 before it is added to the suggestions.
            For Each row In CommentHolder.Invoke(TableAtIndexGetter.Invoke(DataSetTablesReader.Invoke(DatabaseModule.DataSet), Support.ConstantTable.ReadInt32(4800)))
                AutoCompleteItemAdder.Invoke(suggestions, SelfHolder134.Invoke(RowItemReader.Invoke(row, Support.ConstantTable.ReadInt32(4804))))
            Next

        Catch ex As Exception
            ' The exception is not rethrown, so the caller carries on and attaches whatever
            ' suggestions were gathered before the failure.
            MessageBoxShower.Invoke(ExceptionMessageReader.Invoke(ex), StringTable2.GetString(3688), CType(Support.ConstantTable.ReadInt32(4812), MessageBoxButtons), CType(Support.ConstantTable.ReadInt32(4816), MessageBoxIcon))
        Finally
            ' The adapter, command and connection are passed on once the load ends, whether or
            ' not it succeeded. The loop above reads only the DataSet in memory.
            If DatabaseModule.Adapter IsNot Nothing Then ObjectDisposer.Invoke(DatabaseModule.Adapter)
            If DatabaseModule.Command IsNot Nothing Then ObjectDisposer.Invoke(DatabaseModule.Command)
            ' The connection is closed here even when this method opened it only moments before,
            ' so each load leaves it closed.
            ConnectionCloser.Invoke(DatabaseModule.Connection)
        End Try
    End Sub

    Private Sub HandleFormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' The form disposes itself as soon as it has closed, so it cannot be shown again
        ' afterwards.
        ObjectDisposer.Invoke(Me)
    End Sub

End Class
