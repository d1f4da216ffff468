' Builds receipt reports and shows them in an ActiveReports viewer when the print button is
' clicked. A click first prepares the slip data and toolbar, then takes one of two paths. In slip
' mode it picks a slip layout from the stored slip format. Otherwise it adds a paper-size combo
' box to the viewer toolbar and shows an A4 tax receipt. Picking a paper size in that combo box
' stores the choice in AppFlags and reruns the matching report into the same viewer.
Imports Support

Partial Public Class frmPrintSlip
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs BuildSlipPrintData and BuildPrintToolbar before any report is created. Any report error
    ''' is caught here and shown in a message box, so it never escapes the click handler.
    ''' </summary>
    Private Sub PrintButton_Click(sender As Object, e As EventArgs) Handles PrintButton.Click
        BuildSlipPrintData()
        BuildPrintToolbar()
        ' Replace removes every occurrence of the StringTable2 text from the main form's title,
        ' and Trim then drops the leading and trailing spaces that the removal can leave.
        ReportContext.ActiveDocument.MainForm.TitleLabel.Text = Trim(Replace(ReportContext.ActiveDocument.MainForm.TitleLabel.Text, StringTable2.GetString(232), ""))

        Try

            ' The Boolean SlipMode flag is mapped to 1 or 0 so that it can be compared with the
            ' integer stored in resources. On a match the slip layouts are used; otherwise the A4
            ' path runs.
            If If(AppFlags.SlipMode, 1, 0) = ResourceReader.ReadInt32(86436) Then
                ' System.Drawing converts the Point explicitly to a Size, so X becomes Width and Y
                ' becomes Height.
                Me.Size = CType(New Point(ResourceReader.ReadInt32(86440), ResourceReader.ReadInt32(86444)), System.Drawing.Size)

                ' The stored offset is subtracted from SlipFormat, and the difference picks the
                ' layout. For example, a SlipFormat two above the offset gives Case 2. A
                ' difference outside 0 to 4 matches no case, so no report is built and the viewer
                ' keeps its current document.
                Select Case RecordStore.Defaults.SlipFormat - ResourceReader.ReadInt32(86448)
                    Case 0
                        Dim reg As New arPrintSlip2Inch()
                        ' When printing directly, the document is attached to the viewer before
                        ' Run. It is then printed with two flags read from resources, and the form
                        ' closes without a preview.
                        If RecordStore.Defaults.DirectPrint Then
                            Viewer1.Document = reg.Document
                            reg.Run()
                            reg.Document.Print(ResourceReader.ReadInt32(86452) <> 0, ResourceReader.ReadInt32(86456) <> 0)
                            Me.Close()
                        Else
                            ' In preview mode the report runs first. Only the finished document is
                            ' handed to the viewer, and then the zoom is applied.
                            reg.Run()
                            Viewer1.Document = reg.Document
                            Viewer1.ReportViewer.Zoom = ResourceReader.ReadSingle(86460)
                        End If

                    Case 1
                        Dim reg As New arPrintSlip3Inch()
                        If RecordStore.Defaults.DirectPrint Then
                            Viewer1.Document = reg.Document
                            reg.Run()
                            reg.Document.Print(ResourceReader.ReadInt32(86464) <> 0, ResourceReader.ReadInt32(86468) <> 0)
                            Me.Close()
                        Else
                            reg.Run()
                            Viewer1.Document = reg.Document
                            Viewer1.ReportViewer.Zoom = ResourceReader.ReadSingle(86472)
                        End If

                    ' Cases 2 and 3 build the same PrintSlipReport, but each reads its own print
                    ' flags and zoom from resources.
                    Case 2
                        Dim reg As New PrintSlipReport()
                        If RecordStore.Defaults.DirectPrint Then
                            Viewer1.Document = reg.Document
                            reg.Run()
                            reg.Document.Print(ResourceReader.ReadInt32(86476) <> 0, ResourceReader.ReadInt32(86480) <> 0)
                            Me.Close()
                        Else
                            reg.Run()
                            Viewer1.Document = reg.Document
                            Viewer1.ReportViewer.Zoom = ResourceReader.ReadSingle(86484)
                        End If

                    Case 3
                        Dim reg As New PrintSlipReport()
                        If RecordStore.Defaults.DirectPrint Then
                            Viewer1.Document = reg.Document
                            reg.Run()
                            reg.Document.Print(ResourceReader.ReadInt32(86488) <> 0, ResourceReader.ReadInt32(86492) <> 0)
                            Me.Close()
                        Else
                            reg.Run()
                            Viewer1.Document = reg.Document
                            Viewer1.ReportViewer.Zoom = ResourceReader.ReadSingle(86496)
                        End If

                    Case 4
                        Dim reg As New arPrintSlip3InchFormal()
                        If RecordStore.Defaults.DirectPrint Then
                            Viewer1.Document = reg.Document
                            reg.Run()
                            reg.Document.Print(ResourceReader.ReadInt32(86500) <> 0, ResourceReader.ReadInt32(86504) <> 0)
                            Me.Close()
                        Else
                            reg.Run()
                            Viewer1.Document = reg.Document
                            Viewer1.ReportViewer.Zoom = ResourceReader.ReadSingle(86508)
                        End If

                End Select
            Else
                ' The paper-size combo box is added to the toolbar before the A4 report below
                ' runs. That report is what the viewer shows once the click finishes.
                InitializePrinterToolbar()
                Me.Size = CType(New Point(ResourceReader.ReadInt32(86512), ResourceReader.ReadInt32(86516)), System.Drawing.Size)

                Dim reg As New arCashReceiptTaxA4()
                reg.Run()
                Viewer1.Document = reg.Document
                Viewer1.ReportViewer.Zoom = ResourceReader.ReadSingle(86520)
            End If

        Catch ex As Exception
            ' StrComp compares the start of the exception message with stored text. It uses text
            ' or binary comparison depending on a resource flag and returns -1, 0 or 1. That
            ' result is checked against a stored value, turned into 1 or 0, and checked again to
            ' choose the fixed message over the raw one.
            If If(StrComp(Strings.Left(ex.Message, ResourceReader.ReadInt32(86524)), StringTable2.GetString(92816), If(ResourceReader.ReadInt32(86528) <> 0, CompareMethod.Text, CompareMethod.Binary)) = ResourceReader.ReadInt32(86532), 1, 0) = ResourceReader.ReadInt32(86536) Then
                MessageBox.Show(StringTable2.GetString(130483), StringTable2.GetString(93341))
            Else
                ' The message box buttons and icon come from integers read from resources and cast
                ' to the WinForms enums.
                MessageBox.Show(ex.Message, StringTable2.GetString(3688), CType(ResourceReader.ReadInt32(86540), MessageBoxButtons), CType(ResourceReader.ReadInt32(86544), MessageBoxIcon))
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Builds a combo box with four paper choices, wraps it in a toolbar PlaceHolder, and inserts
    ''' it and a separator into the viewer toolbar at positions read from resources.
    ''' </summary>
    Private Sub InitializePrinterToolbar()
        Dim cmbPaper As New ComboBox()
        Dim holder As New DataDynamics.ActiveReports.Toolbar.PlaceHolder()

        With holder
            .Size = New System.Drawing.Size(ResourceReader.ReadInt32(86548), ResourceReader.ReadInt32(86552))
        End With

        cmbPaper.DropDownStyle = CType(ResourceReader.ReadInt32(86556), ComboBoxStyle)
        ' The handler is attached before the items are added and SelectedIndex is set. Setting an
        ' index other than -1 therefore already raises PaperSizeSelectionChanged and runs a
        ' report.
        AddHandler cmbPaper.SelectedIndexChanged, AddressOf PaperSizeSelectionChanged
        cmbPaper.Items.Add(StringTable2.GetString(130789))
        cmbPaper.Items.Add(StringTable2.GetString(130822))
        cmbPaper.Items.Add(StringTable2.GetString(61573))
        cmbPaper.Items.Add(StringTable2.GetString(61620))
        cmbPaper.SelectedIndex = ResourceReader.ReadInt32(86560)

        With cmbPaper
            .Size = New System.Drawing.Size(ResourceReader.ReadInt32(86564), ResourceReader.ReadInt32(86568))
        End With

        holder.Control.Controls.Add(cmbPaper)
        holder.Id = ResourceReader.ReadInt32(86572)

        Viewer1.Toolbar.Tools.Insert(ResourceReader.ReadInt32(86576), holder)
        Viewer1.Toolbar.Tools.Insert(ResourceReader.ReadInt32(86580), New DataDynamics.ActiveReports.Toolbar.Separator())
    End Sub

    ''' <summary>
    ''' Called by the combo box built in InitializePrinterToolbar, so the sender is cast to
    ''' ComboBox. The selected index picks both the stored PaperSizeIndex value and the report
    ''' class.
    ''' </summary>
    Private Sub PaperSizeSelectionChanged(sender As Object, e As EventArgs)
        Dim cmbPaper As ComboBox = CType(sender, ComboBox)

        ' Indexes 0 and 1 both run arCashReceiptTaxA4, but each stores its own PaperSizeIndex and
        ' zoom. Index 2 uses the A5 report and index 3 the 5x9 report.
        Select Case cmbPaper.SelectedIndex
            Case 0
                ' PaperSizeIndex is stored before the report is created and run, so any code that
                ' reads AppFlags during Run sees the new choice.
                AppFlags.PaperSizeIndex = ResourceReader.ReadInt32(86584)
                Dim reg As New arCashReceiptTaxA4()
                reg.Run()
                ' Here the zoom is set before the new document is assigned, which is the reverse
                ' of the order used in PrintButton_Click.
                Viewer1.ReportViewer.Zoom = ResourceReader.ReadSingle(86588)
                Viewer1.Document = reg.Document

            Case 1
                AppFlags.PaperSizeIndex = ResourceReader.ReadInt32(86592)
                Dim reg As New arCashReceiptTaxA4()
                reg.Run()
                Viewer1.ReportViewer.Zoom = ResourceReader.ReadSingle(86596)
                Viewer1.Document = reg.Document

            Case 2
                AppFlags.PaperSizeIndex = ResourceReader.ReadInt32(86600)
                Dim reg As New arCashReceiptTaxA5()
                reg.Run()
                Viewer1.ReportViewer.Zoom = ResourceReader.ReadSingle(86604)
                Viewer1.Document = reg.Document

            Case 3
                AppFlags.PaperSizeIndex = ResourceReader.ReadInt32(86608)
                Dim reg As New arCashReceiptTax5x9()
                reg.Run()
                Viewer1.ReportViewer.Zoom = ResourceReader.ReadSingle(86612)
                Viewer1.Document = reg.Document

        End Select
    End Sub

End Class
