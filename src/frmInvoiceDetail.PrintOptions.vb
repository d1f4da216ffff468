' Fills the invoice form's date, customer and address fields from a database query, and sets up
' the report viewer's print margins and toolbar. LoadInvoiceDetail4 runs DatabaseModule.SqlText
' through the shared DatabaseModule connection and command. LoadPrintOptions loads four AppFlags
' margins from SettingsStore, writing a setting when it is empty. It then replaces two viewer
' toolbar items with PDF export, file export and report buttons, whose handlers skip work for one
' grid row count and show errors in a message box.
Imports System.Data.OleDb
Imports DataDynamics.ActiveReports.Export.Pdf
Imports Support

Partial Public Class frmInvoiceDetail
    Inherits System.Windows.Forms.Form

    Private Sub LoadInvoiceDetail4()
        DatabaseModule.SqlText = StringTable2.GetString(13797)
        Dim dr As OleDbDataReader = Nothing
        Try
            ' Replaces whatever the shared DatabaseModule.Command held. The connection is opened
            ' only when its State equals this ConstantTable value, and this method never closes
            ' it.
            DatabaseModule.Command = New OleDbCommand
            If DatabaseModule.Connection.State = ConstantTable.ReadInt32(64396) Then
                DatabaseModule.Connection.Open()
            End If
            DatabaseModule.Command.Connection = DatabaseModule.Connection
            DatabaseModule.Command.CommandText = DatabaseModule.SqlText
            dr = DatabaseModule.Command.ExecuteReader()
            ' Each row overwrites the same four controls, so the last row read wins, and no rows
            ' leaves the controls unchanged.
            While dr.Read
                _dateInvoicePicker.Text = dr(StringTable2.GetString(14163)).ToString()
                ' If CDate cannot parse the text, the customer and address assignments are skipped
                ' and the Catch shows the error.
                _dateInvoicePicker.EditValue = CDate(dr(StringTable2.GetString(14184)).ToString())
                _customerNameTextBox.Text = dr(StringTable2.GetString(32563)).ToString()
                _addressTextBox.Text = dr(StringTable2.GetString(27406)).ToString()
            End While
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Runs on success and on failure, so the reader is closed and the shared command
            ' disposed either way.
            If dr IsNot Nothing Then dr.Close()
            If DatabaseModule.Command IsNot Nothing Then DatabaseModule.Command.Dispose()
        End Try
    End Sub

    Private Sub LoadPrintOptions()
        Dim btnExportPdf, btnExportFile As System.Windows.Forms.ToolStripButton

        ' Each margin follows this pattern. When the setting is empty, it is written from
        ' StringTable2, but the current run uses a ConstantTable value, so later runs parse the
        ' stored string instead. Text that CDbl cannot convert throws out of this method, since
        ' nothing here catches it.
        If SettingsStore.ReadValue(StringTable2.GetString(109799), StringTable2.GetString(109820), "") = "" Then
            SettingsStore.WriteValue(StringTable2.GetString(109799), StringTable2.GetString(109820), StringTable2.GetString(109847))
            AppFlags.PrintMarginTop = ConstantTable.ReadDouble(64408)
        Else
            AppFlags.PrintMarginTop = CDbl(SettingsStore.ReadValue(StringTable2.GetString(109799), StringTable2.GetString(109820), ""))
        End If
        If SettingsStore.ReadValue(StringTable2.GetString(109799), StringTable2.GetString(109854), "") = "" Then
            SettingsStore.WriteValue(StringTable2.GetString(109799), StringTable2.GetString(109854), StringTable2.GetString(109847))
            AppFlags.PrintMarginBottom = ConstantTable.ReadDouble(64424)
        Else
            AppFlags.PrintMarginBottom = CDbl(SettingsStore.ReadValue(StringTable2.GetString(109799), StringTable2.GetString(109854), ""))
        End If
        If SettingsStore.ReadValue(StringTable2.GetString(109799), StringTable2.GetString(109881), "") = "" Then
            SettingsStore.WriteValue(StringTable2.GetString(109799), StringTable2.GetString(109881), StringTable2.GetString(109847))
            AppFlags.PrintMarginLeft = ConstantTable.ReadDouble(64440)
        Else
            AppFlags.PrintMarginLeft = CDbl(SettingsStore.ReadValue(StringTable2.GetString(109799), StringTable2.GetString(109881), ""))
        End If
        If SettingsStore.ReadValue(StringTable2.GetString(109799), StringTable2.GetString(109908), "") = "" Then
            SettingsStore.WriteValue(StringTable2.GetString(109799), StringTable2.GetString(109908), StringTable2.GetString(109847))
            AppFlags.PrintMarginRight = ConstantTable.ReadDouble(64456)
        Else
            AppFlags.PrintMarginRight = CDbl(SettingsStore.ReadValue(StringTable2.GetString(109799), StringTable2.GetString(109908), ""))
        End If

        ' The second RemoveAt index counts positions after the first removal has shifted the later
        ' items down.
        _viewerOne.Toolbar.ToolStrip.Items.RemoveAt(ConstantTable.ReadInt32(64464))
        _viewerOne.Toolbar.ToolStrip.Items.RemoveAt(ConstantTable.ReadInt32(64468))

        btnExportPdf = New System.Windows.Forms.ToolStripButton(StringTable2.GetString(84775))
        _viewerOne.Toolbar.ToolStrip.Items.Add(btnExportPdf)
        AddHandler btnExportPdf.Click, AddressOf OnExportPdfClicked

        btnExportFile = New System.Windows.Forms.ToolStripButton(StringTable2.GetString(84827))
        _viewerOne.Toolbar.ToolStrip.Items.Add(btnExportFile)
        ' Compares IsQuietMode with a Boolean built from a ConstantTable value to choose which
        ' constant sets the export button's starting state.
        If AppFlags.IsQuietMode = (ConstantTable.ReadInt32(64472) <> 0) Then
            btnExportFile.Enabled = ConstantTable.ReadInt32(64476) <> 0
        Else
            btnExportFile.Enabled = ConstantTable.ReadInt32(64480) <> 0
        End If
        AddHandler btnExportFile.Click, AddressOf ExportInvoiceFile

        _viewerOne.Toolbar.ToolStrip.Items.Add(_reportButton)
        AddHandler _reportButton.Click, AddressOf OnReportButtonClick

        With _viewerOne
            .TableOfContents.Visible = ConstantTable.ReadInt32(64484) <> 0
        End With

        ' The receipt forms whose margins the margin window previews, in the order it reads the
        ' choice: 0 the five-layer form, 1 the six-layer form.
        _printFormatComboBox.Items.AddRange(New Object() {GetType(arReceiptForm5Layer).Name, GetType(arReceiptForm6Layer).Name})
    End Sub

    Private Sub OnReportButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Returns without showing the margin dialog when the grid's row count equals this value.
        If _dataGridView.RowCount = ConstantTable.ReadInt32(64488) Then Exit Sub
        Try
            ' Shows the margin form held by ReportContext.ActiveDocument modally, and any
            ' exception becomes a message box.
            ReportContext.ActiveDocument.frmSetMargin.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, StringTable2.GetString(3688), CType(ConstantTable.ReadInt32(64492), MessageBoxButtons), CType(ConstantTable.ReadInt32(64496), MessageBoxIcon))
        End Try
    End Sub

    Private Sub OnExportPdfClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim sf As SaveFileDialog
        Dim pdfToExport As PdfExport

        If _dataGridView.RowCount = ConstantTable.ReadInt32(64500) Then Exit Sub
        Try
            pdfToExport = New PdfExport
            sf = New SaveFileDialog
            With sf
                .DefaultExt = "pdf"
                .Filter = "Pdf Files (*.pdf)|*.pdf|All Files (*.*)|*.*"
                .Title = StringTable2.GetString(84949)
                .InitialDirectory = StringDateHelpers.NormalizeText(Application.StartupPath)
                .RestoreDirectory = True
            End With
            ' Cancelling exports nothing. On OK, the viewer's current Document is written to the
            ' chosen path and then opened with its associated program.
            If sf.ShowDialog() = DialogResult.OK Then
                pdfToExport.Export(_viewerOne.Document, sf.FileName)
                ' Using disposes the Process object that Process.Start returns, which may be
                ' Nothing, and the opened program keeps running.
                Using Process.Start(sf.FileName)
                End Using
            End If
        Catch ex As Exception
            ' Export errors and errors from opening the file both end up here, and the file may
            ' already have been written.
            MessageBox.Show(ex.Message, StringTable2.GetString(3688), CType(ConstantTable.ReadInt32(64512), MessageBoxButtons), CType(ConstantTable.ReadInt32(64516), MessageBoxIcon))
        End Try
    End Sub
End Class
