' Writes the pages already rendered in _viewerOne to an Excel file the user picks, then opens that
' file; any failure is shown to the user rather than raised.
Imports BillXPress.ModEnums
Imports BelriRia.ModEnums
Imports BelriRia.Printing_Layouts
Imports Support

Partial Public Class frmInvoiceDetail

#Region "Export To ...."

    Private Sub ExportInvoiceFile(ByVal sender As Object, _
                                  ByVal e As System.EventArgs)
    
        ' In VIEW mode the handler returns before any dialog is shown.
        If Mode = enuFormAction.VIEW Then
            Exit Sub
        End If

        Try

                Dim pdf As New DataDynamics.ActiveReports.Export.Pdf.PdfExport()

                Dim dlgSave As New SaveFileDialog
                With dlgSave
                    .Title = PubTranslate.Translate(5268)
                    .DefaultExt = "xls"
                    ' The suggested name reuses the generated PDF name with its extension swapped,
                    ' so "Invoice.pdf" becomes "Invoice.xls".
                    .FileName = System.IO.Path.ChangeExtension(ExportFiles.GeneratePdfFileName(), "xls")
                    .OverwritePrompt = True

                End With

                If dlgSave.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Dim xlsExport As New DataDynamics.ActiveReports.Export.Xls.XlsExport()
                    Dim xls As New DataDynamics.ActiveReports.Export.Xls.XlsExport()

                    ' Exports the viewer's current pages, so the report must already be displayed
                    ' there.
                    xls.Export(_viewerOne.Document.Pages, dlgSave.FileName)

                    ' Opens the saved file with its associated program; Using disposes the
                    ' returned process object.
                    Using Process.Start(dlgSave.FileName)
                    End Using

                End If
 
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


    Private Sub CheckSelectionState(ByVal sender As Object, ByVal e As System.EventArgs) Handles _productCheckBox.CheckedChanged

    End Sub
#End Region

End Class
