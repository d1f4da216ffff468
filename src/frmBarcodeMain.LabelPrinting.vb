' Runs the label-printing side of the barcode form. A product lookup passes a chosen code to
' LookupBarcode. Four menu handlers pick a label layout by storing a number in ConfigLevel and
' adjusting the alignment controls. The Preview handler checks the print grid, stores a value read
' from the database in RecordStore.Defaults.BarcodeSettings, and renders the layout that
' ConfigLevel selects into arvBarcode, whose document the Print handler then prints. Handlers
' share state through members rather than parameters, so a mode should be set before preview, and
' preview must run before print does anything.
Imports Support

Partial Public Class frmBarcodeMain
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub OnProductLookupClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' DatabaseModule.UserName is a shared slot that the product form fills while it is open.
        ' It is cleared first so that a value left from an earlier lookup cannot be taken as this
        ' one's result.
        DatabaseModule.UserName = ""
        AppFlags.blnSearch = ResourceReader.ReadInt32(5356) <> 0
        AppFlags.blnSearchBarcode = ResourceReader.ReadInt32(5360) <> 0
        Dim oProduct As frmProduct = ProductFormFactory.Invoke()
        ' The dialog is modal, so the lines below run only after the product form closes, and by
        ' then UserName holds whatever it stored.
        ModalDialogShower.Invoke(oProduct)
        ' The comparison constants come from ResourceReader, so the exact rule is not visible
        ' here. The intent is that LookupBarcode runs only when the product form left a usable
        ' value in UserName.
        If EmptyStringCheck.Invoke(DatabaseModule.UserName) > ResourceReader.ReadInt32(5364) Or (If(SlotHolder106.Invoke(SelfHolder042.Invoke(DatabaseModule.UserName), "", ResourceReader.ReadInt32(5368) <> 0) = ResourceReader.ReadInt32(5372), 1, 0) = ResourceReader.ReadInt32(5376)) Then
            LookupBarcode(DatabaseModule.UserName)
        End If
        ' The search flags and UserName are reset on the way out, so later code does not see this
        ' lookup as still active.
        AppFlags.blnSearch = ResourceReader.ReadInt32(5380) <> 0
        DatabaseModule.UserName = ""
        Holder043.Run(txtItemCode)
    End Sub

    Private Sub PrintBarcodes(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviewButton.Click
        Dim intRow As Integer
        Dim oBarcodeA4 As arBarcodeA4
        Dim oBarcodeHorseA5 As arBarcodeHorseA5
        Dim oBarcodeHorseA7 As arBarcodeHorseA7
        Dim oBarcodeElephantA7 As arBarcodeElephantA7
        Dim dtSettings As System.Data.DataTable
        ' When this check holds, the empty Then branch skips the whole preview. No settings are
        ' loaded, no report is built and focus does not move.
        Dim blnCheck As Boolean = (If(GridRowCountReader.Invoke(Holder41.Run(grdPrintItem)) > ResourceReader.ReadInt32(5384), 1, 0) = ResourceReader.ReadInt32(5388))
        If blnCheck Then
        Else
            ' The connection is opened only when its state matches the resource value, which
            ' avoids opening a connection that is already open.
            blnCheck = ConnectionStateReader.Invoke(DatabaseModule.Connection) = ResourceReader.ReadInt32(5392)
            If blnCheck Then ConnectionOpener.Invoke(DatabaseModule.Connection)
            DatabaseModule.SqlText = StringTable2.GetString(10653)
            DatabaseModule.Adapter = DataAdapterFactory.Invoke(DatabaseModule.SqlText, DatabaseModule.Connection)
            DatabaseModule.DataSet = DataSetFactory.Invoke()
            DataSetFiller.Invoke(DatabaseModule.Adapter, DatabaseModule.DataSet)
            ' The settings table is taken by an index from ResourceReader. A single row of it
            ' supplies the value stored in RecordStore.Defaults.BarcodeSettings, which outlives
            ' the disposed DataSet and adapter.
            dtSettings = TableAtIndexGetter.Invoke(DataSetTablesReader.Invoke(DatabaseModule.DataSet), ResourceReader.ReadInt32(5396))
            RecordStore.Defaults.BarcodeSettings = SelfHolder134.Run(InstanceHolder022.Run(RowAccessor.Run(CommentHolder.Run(dtSettings), ResourceReader.ReadInt32(5400)), StringTable2.GetString(10821)))
            dtSettings = DataTableHolder.Value
            ObjectDisposer.Invoke(DatabaseModule.DataSet)
            ObjectDisposer.Invoke(DatabaseModule.Adapter)
            ' Every grid row is checked before any report is built. The start, end offset and step
            ' all come from resources.
            For intRow = ResourceReader.ReadInt32(5404) To RowCountReader.GetLimit(grdPrintItem) - ResourceReader.ReadInt32(5408) Step ResourceReader.ReadInt32(5432)
                ' A row whose checked cell equals the empty string stops the preview.
                blnCheck = ValuesEqualChecker.Invoke(CellValueReader.Run(InstanceHolder104.Run(InstanceHolder134.Run(NoddyHolder.Run(Holder41.Run(grdPrintItem), intRow)), ResourceReader.ReadInt32(5412))), "", ResourceReader.ReadInt32(5416) <> 0)
                If blnCheck Then
                    ' The message reports the row as intRow plus a resource offset. The method
                    ' then exits, so the viewer keeps its previous document.
                    MessageBoxShower.Invoke(InstanceHolder095.Invoke(StringTable2.GetString(10830), SelfHolder007.Invoke(intRow + ResourceReader.ReadInt32(5420)), StringTable2.GetString(10887)), StringTable2.GetString(3688), ResourceReader.ReadInt32(5424), ResourceReader.ReadInt32(5428))
                    Exit Sub
                End If
            Next
            Try
                ' ConfigLevel is set only by the four Configure handlers below. Any value other
                ' than 0 to 3 matches no case, so no report runs and arvBarcode is left as it was.
                Select Case ConfigLevel
                    Case 0
                        oBarcodeA4 = BarcodeA4ReportFactory.Invoke()
                        ReportRunner.Run(oBarcodeA4)
                        ViewerDocumentSetter.Run(arvBarcode, ReportDocumentGetter.Run(oBarcodeA4))
                    Case 1
                        oBarcodeHorseA5 = BarcodeHorseA5ReportFactory.Invoke()
                        ReportRunner.Run(oBarcodeHorseA5)
                        ViewerDocumentSetter.Run(arvBarcode, ReportDocumentGetter.Run(oBarcodeHorseA5))
                    Case 2
                        oBarcodeHorseA7 = BarcodeHorseA7ReportFactory.Invoke()
                        ReportRunner.Run(oBarcodeHorseA7)
                        ViewerDocumentSetter.Run(arvBarcode, ReportDocumentGetter.Run(oBarcodeHorseA7))
                    Case 3
                        oBarcodeElephantA7 = ElephantA7LabelFactory.Invoke()
                        ReportRunner.Run(oBarcodeElephantA7)
                        ViewerDocumentSetter.Run(arvBarcode, ReportDocumentGetter.Run(oBarcodeElephantA7))
                End Select
            Catch ex As Exception
                ' A failure while building or running a report is shown as a message instead of
                ' being rethrown. Execution then falls through to the focus change below.
                MessageBoxShower.Invoke(ExceptionMessageReader.Invoke(ex), StringTable2.GetString(3688), ResourceReader.ReadInt32(5436), ResourceReader.ReadInt32(5440))
            End Try
            ' Focus moves to the Print button even after a failed report. Pressing it then prints
            ' whatever document the viewer already holds.
            ControlTabSelector.Invoke(pnlMain, btnPrint)
        End If
    End Sub

    ''' <summary>
    ''' Prints the labels that Preview laid out in the viewer.
    ''' </summary>
    Private Sub PrintLabels(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Before the first successful preview, Document is Nothing and the click does nothing.
        If arvBarcode.Document IsNot Nothing Then arvBarcode.Document.Print(True, True)
    End Sub

    Private Sub ApplyFormDefaults(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ObjectDisposer.Invoke(Me)
        FormRefresher.Invoke(Me)
    End Sub

    Private Sub ConfigureStandardMode(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemA4.Click
        ControlTextSetter.Invoke(lblMode, StringTable2.GetString(10944))
        ' CByte throws OverflowException if the resource value falls outside 0 to 255. This number
        ' is the one PrintBarcodes matches against its cases.
        ConfigLevel = CByte(ResourceReader.ReadInt32(5444))
        Holder029.Run(lblAlignment, ResourceReader.ReadInt32(5448) <> 0)
        ControlVisibilitySetter.Invoke(chkXAlignment, ResourceReader.ReadInt32(5452) <> 0)
        Holder029.Run(chkXAlignment, ResourceReader.ReadInt32(5456) <> 0)
        ControlVisibilitySetter.Invoke(cmbAlignment, ResourceReader.ReadInt32(5460) <> 0)
        Holder029.Run(cmbAlignment, ResourceReader.ReadInt32(5464) <> 0)
        Holder029.Run(chkYAlignment, ResourceReader.ReadInt32(5468) <> 0)
        Holder029.Run(lblPosition, ResourceReader.ReadInt32(5472) <> 0)
        ' Each mode handler ends by moving focus to txtBarcode, ready for the next entry.
        ControlTabSelector.Invoke(pnlMain, txtBarcode)
    End Sub

    Private Sub ConfigureSecondMode(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemA5Horse.Click
        ' Unlike ConfigureStandardMode, this handler sets ConfigLevel before the mode label text.
        ConfigLevel = CByte(ResourceReader.ReadInt32(5476))
        ControlTextSetter.Invoke(lblMode, StringTable2.GetString(10991))
        Holder029.Run(lblAlignment, ResourceReader.ReadInt32(5480) <> 0)
        ControlVisibilitySetter.Invoke(chkXAlignment, ResourceReader.ReadInt32(5484) <> 0)
        Holder029.Run(chkXAlignment, ResourceReader.ReadInt32(5488) <> 0)
        ControlVisibilitySetter.Invoke(cmbAlignment, ResourceReader.ReadInt32(5492) <> 0)
        Holder029.Run(cmbAlignment, ResourceReader.ReadInt32(5496) <> 0)
        Dim cmbTarget As System.Windows.Forms.ComboBox = cmbAlignment
        Dim ptLocation As System.Drawing.Point
        ' The new position of cmbAlignment is built from two resource coordinates. This handler
        ' and ConfigureFourthMode move the combo; the other modes leave it wherever it last was.
        PointSetter.Invoke(ptLocation, ResourceReader.ReadInt32(5500), ResourceReader.ReadInt32(5504))
        ControlLocationSetter.Invoke(cmbTarget, ptLocation)
        Holder029.Run(lblAlignment, ResourceReader.ReadInt32(5508) <> 0)
        Holder029.Run(chkYAlignment, ResourceReader.ReadInt32(5512) <> 0)
        Holder029.Run(lblPosition, ResourceReader.ReadInt32(5516) <> 0)
        ControlTabSelector.Invoke(pnlMain, txtBarcode)
    End Sub

    Private Sub ConfigureThirdMode(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemA7Horse.Click
        ' This handler sets only enable-style state on the alignment controls. Their visibility
        ' and cmbAlignment's position stay as the previously chosen mode left them.
        ConfigLevel = CByte(ResourceReader.ReadInt32(5520))
        ControlTextSetter.Invoke(lblMode, StringTable2.GetString(6474))
        Holder029.Run(lblAlignment, ResourceReader.ReadInt32(5524) <> 0)
        ' Unlike the other modes, this one does not call ControlVisibilitySetter on chkXAlignment
        ' or cmbAlignment. Those settings carry over from the previous mode.
        Holder029.Run(chkXAlignment, ResourceReader.ReadInt32(5528) <> 0)
        Holder029.Run(cmbAlignment, ResourceReader.ReadInt32(5532) <> 0)
        Holder029.Run(lblAlignment, ResourceReader.ReadInt32(5536) <> 0)
        Holder029.Run(chkYAlignment, ResourceReader.ReadInt32(5540) <> 0)
        Holder029.Run(lblPosition, ResourceReader.ReadInt32(5544) <> 0)
        ControlTabSelector.Invoke(pnlMain, txtBarcode)
    End Sub

    Private Sub ConfigureFourthMode(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemA7Elephant.Click
        ' The layout matches ConfigureSecondMode apart from the mode number, the label text and
        ' the combo coordinates, all of which are read from resources.
        ConfigLevel = CByte(ResourceReader.ReadInt32(5548))
        ControlTextSetter.Invoke(lblMode, StringTable2.GetString(11038))
        Holder029.Run(lblAlignment, ResourceReader.ReadInt32(5552) <> 0)
        ControlVisibilitySetter.Invoke(chkXAlignment, ResourceReader.ReadInt32(5556) <> 0)
        Holder029.Run(chkXAlignment, ResourceReader.ReadInt32(5560) <> 0)
        ControlVisibilitySetter.Invoke(cmbAlignment, ResourceReader.ReadInt32(5564) <> 0)
        Holder029.Run(cmbAlignment, ResourceReader.ReadInt32(5568) <> 0)
        Dim cmbTarget As System.Windows.Forms.ComboBox = cmbAlignment
        Dim ptLocation As System.Drawing.Point
        PointSetter.Invoke(ptLocation, ResourceReader.ReadInt32(5572), ResourceReader.ReadInt32(5576))
        ControlLocationSetter.Invoke(cmbTarget, ptLocation)
        Holder029.Run(lblAlignment, ResourceReader.ReadInt32(5580) <> 0)
        Holder029.Run(chkYAlignment, ResourceReader.ReadInt32(5584) <> 0)
        Holder029.Run(lblPosition, ResourceReader.ReadInt32(5588) <> 0)
        ControlTabSelector.Invoke(pnlMain, txtBarcode)
    End Sub

    Private Sub RefreshBarcodeGrid(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemLoadData.Click
        ' The grid is rebuilt first so that the column looked up by name below exists before its
        ' width is set.
        SetupResultsGrid()
        Dim colTarget As System.Windows.Forms.DataGridViewColumn = ColumnByNameGetter.Invoke(GridColumnsGetter.Invoke(grdPrintItem), StringTable2.GetString(9452))
        ColumnWidthSetter.Invoke(colTarget, ResourceReader.ReadInt32(5592))
        colTarget = DataGridViewColumnHolder.Column
        ' The flag passed to LoadBarcodeGrid is also read from resources, so what this call loads
        ' cannot be seen in this method.
        LoadBarcodeGrid(ResourceReader.ReadInt32(5596) <> 0)
        ControlTabSelector.Invoke(pnlMain, txtBarcode)
    End Sub

    Private Sub ApplyFormSettingsOnShown(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ObjectDisposer.Invoke(Me)
        FormRefresher.Invoke(Me)
    End Sub
End Class
