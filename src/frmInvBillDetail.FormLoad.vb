' Sets up the bill detail form on load: it fixes the window style, prepares the grid, loads
' settings and value lists, then either enables the edit buttons or loads the record focused in
' the main form's grid. It then rebuilds the report viewer's toolbar with PDF and Excel export
' buttons and fills the code box's suggestions from a query. Each export handler asks for a path,
' writes the viewer's current document there and opens the file. The methods share
' DatabaseModule's connection, command, adapter and dataset, and AppFlags.IsDetailOpen is set once
' loading finishes.
Imports System.Data.SqlClient
Imports System.IO
Imports DataDynamics.ActiveReports.Export.Pdf
Imports DataDynamics.ActiveReports.Export.Xls
Imports Support

Partial Public Class frmInvBillDetail
	Inherits Form

	''' <summary>
	''' Holds the first-column value of the main form's focused row, parsed as a Long; set only when
	''' IsDataLoaded is false.
	''' </summary>
	Private _loadedMarker As Long
	''' <summary>
	''' Copy of DatabaseModule.IsDataLoaded taken after LoadSettings runs.
	''' </summary>
	Private _featureEnabled As Boolean

	Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles Me.Load
		Me.Font = New Font("Segoe UI Semibold", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
		' Lets the form receive key events before the focused control does.
		Me.KeyPreview = True
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.FormBorderStyle = FormBorderStyle.FixedSingle

		Call InitializeBillDetailGrid()
		DatabaseModule.LoadSettings()
		Call LoadListOfValues()

		Dim AutoCompleteAccounts As AutoCompleteStringCollection
		Dim Tips As New ToolTip()
		Tips.SetToolTip(BtnAccept, "")
		Tips.SetToolTip(BtnCancel, "")

		_featureEnabled = DatabaseModule.IsDataLoaded
		If _featureEnabled Then
			BtnDelete.Visible = True
			BtnDelete.Enabled = True
			BtnSave.Enabled = True
		Else
			Call SetPropertiesToUI()
			With My.Forms.frmInvBillMain
				' The cell is read with ToString and converted with CLng, so an empty, missing or
				' non-numeric cell throws here and stops the rest of Load.
				_loadedMarker = CLng(.IcodgvData.GetRowCellValue(.IcodgvData.FocusedRowHandle, .IcodgvData.Columns(0)).ToString())
			End With
			Call RecordToScreen()
			Me.Refresh()
			BtnDelete.Visible = False
			BtnDelete.Enabled = False
		End If

		Call SetupToolbarButtons()
		AppFlags.IsDetailOpen = True

		' SuggestAppend shows a dropdown and also completes inline, from the custom list built
		' below.
		TxtBobCode.AutoCompleteMode = AutoCompleteMode.SuggestAppend
		TxtBobCode.AutoCompleteSource = AutoCompleteSource.CustomSource
		AutoCompleteAccounts = New AutoCompleteStringCollection()
		Call FillAutoCompleteItems(AutoCompleteAccounts)
		TxtBobCode.AutoCompleteCustomSource = AutoCompleteAccounts
	End Sub

	Private Sub FillAutoCompleteItems(ByVal AutoCompleteAccounts As AutoCompleteStringCollection)
		' Replaces the shared DataSet on each call, dropping whatever it held.
		DatabaseModule.DataSet = New DataSet()
		Dim CurrentRow As DataRow
		' Opened only if closed; the Finally below closes it again even when Fill throws.
		If DatabaseModule.Connection.State = ConnectionState.Closed Then DatabaseModule.Connection.Open()
		Try
			DatabaseModule.Command = New OleDb.OleDbCommand("", DatabaseModule.Connection)
			DatabaseModule.Adapter = New OleDb.OleDbDataAdapter(DatabaseModule.Command)
			Try
				DatabaseModule.Adapter.Fill(DatabaseModule.DataSet)
			Finally
				DatabaseModule.Adapter.Dispose()
				DatabaseModule.Command.Dispose()
				DatabaseModule.Connection.Close()
			End Try
			' Each row's first column becomes one suggestion, so an empty table leaves the list
			' empty; an error shows a message and keeps only the items added so far.
			For Each CurrentRow In DatabaseModule.DataSet.Tables(0).Rows
				AutoCompleteAccounts.Add(CurrentRow.Item(0).ToString())
			Next
		Catch ex As Exception
			MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub

	Private Sub SetupToolbarButtons()
		' The second RemoveAt(2) sees the shifted list, so together they drop the items first at
		' positions 2 and 3.
		ArViewer.Toolbar.ToolStrip.Items.RemoveAt(2)
		ArViewer.Toolbar.ToolStrip.Items.RemoveAt(2)

		Dim PdfButton As New ToolStripButton("")
		Dim ExcelButton As ToolStripButton
		Dim ViewerControl As DataDynamics.ActiveReports.Viewer.Viewer

		' The image is set only when the file exists; otherwise the button has none.
		If File.Exists(DatabaseModule.MessageText & "") Then PdfButton.Image = Image.FromFile(DatabaseModule.MessageText & "")
		ArViewer.Toolbar.ToolStrip.Items.Add(PdfButton)
		AddHandler PdfButton.Click, AddressOf OnExportPdfClick

		ExcelButton = New ToolStripButton("")
		ArViewer.Toolbar.ToolStrip.Items.Add(ExcelButton)
		If File.Exists(DatabaseModule.MessageText & "") Then ExcelButton.Image = Image.FromFile(DatabaseModule.MessageText & "")
		' In quiet mode the Excel button stays on the toolbar but is hidden.
		If AppFlags.IsQuietMode = True Then
			ExcelButton.Visible = False
		Else
			ExcelButton.Visible = True
		End If
		AddHandler ExcelButton.Click, AddressOf OnExportExcelClick

		ViewerControl = ArViewer
		With ViewerControl
			.TableOfContents.Visible = False
		End With
	End Sub

	Private Sub OnExportPdfClick(sender As Object, e As EventArgs)
		Dim SaveDialog As SaveFileDialog
		Dim Pdf As PdfExport
		' With no grid rows the click does nothing.
		If GvDetail.RowCount = 0 Then
		Else
			Try
				Pdf = New PdfExport()
				SaveDialog = New SaveFileDialog()
				With SaveDialog
					.Title = ""
					.Filter = ""
					.DefaultExt = ""
					' The default file name is the current date text from DateString, passed
					' through NormalizeText.
					.FileName = StringDateHelpers.NormalizeText(DateString)
					.RestoreDirectory = True
				End With
				If SaveDialog.ShowDialog() = DialogResult.OK Then
					Pdf.Export(ArViewer.Document, SaveDialog.FileName)
					' Opens the written file with its associated program; Using disposes the
					' returned Process object.
					Using Process.Start(SaveDialog.FileName)
					End Using
				End If
			Catch ex As Exception
				MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
			End Try
		End If
	End Sub

	Private Sub OnExportExcelClick(sender As Object, e As EventArgs)
		Dim SaveDialog As SaveFileDialog
		Dim Pdf As PdfExport
		Dim Xls As XlsExport
		Dim XlsSpare As XlsExport
		If GvDetail.RowCount = 0 Then
		Else
			Try
				Pdf = New PdfExport()
				SaveDialog = New SaveFileDialog()
				With SaveDialog
					.Title = ""
					.Filter = ""
					.DefaultExt = ""
					.FileName = StringDateHelpers.NormalizeText(DateString)
					.RestoreDirectory = True
				End With
				If SaveDialog.ShowDialog() = DialogResult.OK Then
					XlsSpare = New XlsExport()
					Xls = New XlsExport()
					' Writes the same viewer document as the PDF handler, but in Excel format.
					Xls.Export(ArViewer.Document, SaveDialog.FileName)
					Using Process.Start(SaveDialog.FileName)
					End Using
				End If
			Catch ex As Exception
				MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
			End Try
		End If
	End Sub
End Class
