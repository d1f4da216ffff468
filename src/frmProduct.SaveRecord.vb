Imports Support

Partial Public Class frmProduct
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Writes the form's fields with one of two statements chosen by _isEditing, then reloads the
    ''' grid and resets the buttons. When the flag is True, a new key is taken into _productId and
    ''' placed near the start of the parts. Otherwise the existing _productId goes at the end, so it
    ''' must already hold the product being changed.
    ''' </summary>
    Private Sub PopulateProductRecord()
        Dim queryParts As String()

        If _isEditing Then
            ' The key is stored before the parts are built, so the same value goes into the SQL
            ' here and later into LoadProductTable's supplier argument.
            _productId = NewPrimaryKeyGetter.Invoke(_database, StringTable2.GetString(129313))
            ' The array length and every slot index come from resource values, so each index used
            ' below must fall inside that length.
            queryParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(90760))

            queryParts(ResourceReader.ReadInt32(90764)) = StringTable2.GetString(129428)
            queryParts(ResourceReader.ReadInt32(90768)) = SlotHolder009.Execute(_productId)
            queryParts(ResourceReader.ReadInt32(90772)) = StringTable2.GetString(22676)
            ' Each text field is read from its control and passed through the same three calls in
            ' both branches, so a change to how one field is prepared has to be made in both
            ' places.
            queryParts(ResourceReader.ReadInt32(90776)) = TextReplacer.Invoke(SelfHolder042.Execute(Holder045.Invoke(txtProductCode)), StringTable2.GetString(232), "")
            queryParts(ResourceReader.ReadInt32(90780)) = StringTable2.GetString(22676)
            queryParts(ResourceReader.ReadInt32(90784)) = TextReplacer.Invoke(SelfHolder042.Execute(Holder045.Invoke(txtProductName)), StringTable2.GetString(232), "")
            queryParts(ResourceReader.ReadInt32(90788)) = StringTable2.GetString(22676)
            queryParts(ResourceReader.ReadInt32(90792)) = TextReplacer.Invoke(SelfHolder042.Execute(Holder045.Invoke(txtShortName)), StringTable2.GetString(232), "")
            queryParts(ResourceReader.ReadInt32(90796)) = StringTable2.GetString(22676)
            ' Rates pass through DoubleConverter and then AmountToTextConverter, again the same
            ' way in both branches.
            queryParts(ResourceReader.ReadInt32(90800)) = AmountToTextConverter.Invoke(DoubleConverter.Execute(Holder045.Invoke(txtPurchaseRate)))
            queryParts(ResourceReader.ReadInt32(90804)) = StringTable2.GetString(22676)
            queryParts(ResourceReader.ReadInt32(90808)) = AmountToTextConverter.Invoke(DoubleConverter.Execute(Holder045.Invoke(txtSaleRate)))
            queryParts(ResourceReader.ReadInt32(90812)) = StringTable2.GetString(201173)
            queryParts(ResourceReader.ReadInt32(90816)) = ResolveFilePath()
            queryParts(ResourceReader.ReadInt32(90820)) = StringTable2.GetString(22676)
            queryParts(ResourceReader.ReadInt32(90824)) = SelfHolder007.Execute(ComboBoxKeyReader.Invoke(_comboBoxData, cmbCategory, StringTable2.GetString(123050), StringTable2.GetString(18453), StringTable2.GetString(123037)))
            queryParts(ResourceReader.ReadInt32(90828)) = StringTable2.GetString(22676)
            queryParts(ResourceReader.ReadInt32(90832)) = SelfHolder007.Execute(ComboBoxKeyReader.Invoke(_comboBoxData, cmbUnit, StringTable2.GetString(200395), StringTable2.GetString(183478), StringTable2.GetString(183451)))
            queryParts(ResourceReader.ReadInt32(90836)) = StringTable2.GetString(201173)
            ' CurrentDateTimeReader is called here and again a few parts later, so the two
            ' formatted times come from two separate reads of the clock.
            queryParts(ResourceReader.ReadInt32(90840)) = DateFormatter.Invoke(CurrentDateTimeReader.Invoke(), StringTable2.GetString(22572))
            queryParts(ResourceReader.ReadInt32(90844)) = StringTable2.GetString(22676)
            ' The active flag is written twice in this statement and once in the other branch.
            queryParts(ResourceReader.ReadInt32(90848)) = SelfHolder007.Execute(RecordStore.Flags.Active)
            queryParts(ResourceReader.ReadInt32(90852)) = StringTable2.GetString(22676)
            queryParts(ResourceReader.ReadInt32(90856)) = DateFormatter.Invoke(CurrentDateTimeReader.Invoke(), StringTable2.GetString(22572))
            queryParts(ResourceReader.ReadInt32(90860)) = StringTable2.GetString(22544)
            queryParts(ResourceReader.ReadInt32(90864)) = SelfHolder007.Execute(RecordStore.Flags.Active)
            queryParts(ResourceReader.ReadInt32(90868)) = StringTable2.GetString(21394)

            ' The finished parts become the shared SQL text that SqlStatementRunner executes
            ' below.
            DatabaseModule.SqlText = SharedHolder031.Execute(queryParts)
        Else
            ' This branch takes no new key; _productId keeps whatever value it already holds and
            ' is written as the last non-empty part.
            queryParts = StringArrayFactory.CreateStringArray(ResourceReader.ReadInt32(90872))

            queryParts(ResourceReader.ReadInt32(90876)) = StringTable2.GetString(201188)
            queryParts(ResourceReader.ReadInt32(90880)) = TextReplacer.Invoke(SelfHolder042.Execute(Holder045.Invoke(txtProductCode)), StringTable2.GetString(232), "")
            queryParts(ResourceReader.ReadInt32(90884)) = StringTable2.GetString(201263)
            queryParts(ResourceReader.ReadInt32(90888)) = TextReplacer.Invoke(SelfHolder042.Execute(Holder045.Invoke(txtProductName)), StringTable2.GetString(232), "")
            queryParts(ResourceReader.ReadInt32(90892)) = StringTable2.GetString(201302)
            queryParts(ResourceReader.ReadInt32(90896)) = TextReplacer.Invoke(SelfHolder042.Execute(Holder045.Invoke(txtShortName)), StringTable2.GetString(232), "")
            queryParts(ResourceReader.ReadInt32(90900)) = StringTable2.GetString(201341)
            queryParts(ResourceReader.ReadInt32(90904)) = AmountToTextConverter.Invoke(DoubleConverter.Execute(Holder045.Invoke(txtPurchaseRate)))
            queryParts(ResourceReader.ReadInt32(90908)) = StringTable2.GetString(201376)
            queryParts(ResourceReader.ReadInt32(90912)) = AmountToTextConverter.Invoke(DoubleConverter.Execute(Holder045.Invoke(txtSaleRate)))
            queryParts(ResourceReader.ReadInt32(90916)) = StringTable2.GetString(201411)
            queryParts(ResourceReader.ReadInt32(90920)) = ResolveFilePath()
            queryParts(ResourceReader.ReadInt32(90924)) = StringTable2.GetString(201482)
            queryParts(ResourceReader.ReadInt32(90928)) = SelfHolder007.Execute(ComboBoxKeyReader.Invoke(_comboBoxData, cmbCategory, StringTable2.GetString(123050), StringTable2.GetString(18453), StringTable2.GetString(123037)))
            queryParts(ResourceReader.ReadInt32(90932)) = StringTable2.GetString(201509)
            queryParts(ResourceReader.ReadInt32(90936)) = SelfHolder007.Execute(ComboBoxKeyReader.Invoke(_comboBoxData, cmbUnit, StringTable2.GetString(200395), StringTable2.GetString(183478), StringTable2.GetString(183451)))
            queryParts(ResourceReader.ReadInt32(90940)) = StringTable2.GetString(201548)
            queryParts(ResourceReader.ReadInt32(90944)) = DateFormatter.Invoke(CurrentDateTimeReader.Invoke(), StringTable2.GetString(22572))
            queryParts(ResourceReader.ReadInt32(90948)) = StringTable2.GetString(61368)
            queryParts(ResourceReader.ReadInt32(90952)) = SelfHolder007.Execute(RecordStore.Flags.Active)
            queryParts(ResourceReader.ReadInt32(90956)) = StringTable2.GetString(24358)
            queryParts(ResourceReader.ReadInt32(90960)) = SlotHolder009.Execute(_productId)
            queryParts(ResourceReader.ReadInt32(90964)) = ""

            DatabaseModule.SqlText = SharedHolder031.Execute(queryParts)
        End If

        ' The saved message window is shown only when the runner returns True; the reload and
        ' button settings below run in either case.
        If SqlStatementRunner.Invoke(_database, DatabaseModule.SqlText) Then
            ModalDialogShower.Invoke(ReportContext.ActiveDocument.SavedMessage)
        End If

        ' The grid reloads with _productId as the supplier argument. If the resource flag is
        ' non-zero and the ID is non-zero, LoadProductTable filters by that ID instead of the
        ' search text, and it also clears cbProductAlpha.
        GridBinder.Invoke(grdProduct, LoadProductTable(ResourceReader.ReadInt32(90968) <> 0, _productId))
        ConfigureProductGrid()
        ' Save, Edit and Delete are each set through Holder029 from their own resource flags.
        ' Edit's visibility is set separately, so enabling it and showing it are two distinct
        ' settings.
        Holder029.Invoke(btnSave, ResourceReader.ReadInt32(90972) <> 0)
        SetControlsEnabled(ResourceReader.ReadInt32(90976) <> 0)
        Holder029.Invoke(btnEdit, ResourceReader.ReadInt32(90980) <> 0)
        ControlVisibilitySetter.Invoke(btnEdit, ResourceReader.ReadInt32(90984) <> 0)
        Holder029.Invoke(btnDelete, ResourceReader.ReadInt32(90988) <> 0)
    End Sub

End Class
