' Holds the toolbar and keyboard handlers of the cash-to-invoice form, all working on the Splits
' grid and its SplitsView. Export saves the grid to an Excel file and opens it. Confirm reads the
' total and customer from the first selected row, asks the user, sets three DatabaseModule flags,
' then calls ShowInvoiceDetail and closes the form. FormatMyDate builds a month/day/year string,
' and the key handlers turn Enter into Tab.
Imports DevExpress.XtraGrid.Views.Grid
Imports Support

Partial Public Class frmCashToInvoice
    Inherits DevExpress.XtraEditors.XtraForm

    Public Function FormatMyDate(ByVal MyDate As Date) As String

        '////Function used for formatting the date////

        Dim TempDate As String = ""
        Dim month, day1, year1, i As Integer, strArr() As String
        ' The day, month and year are cut from fixed positions of a dd/MM/yyyy string. For
        ' example, 5 March 2014 gives "05/03/2014", so day 5, month 3 and year 2014.
        day1 = CInt(Strings.Left(Format(MyDate, "dd/MM/yyyy"), 2))
        month = CInt(Mid(Format(MyDate, "dd/MM/yyyy"), 4, 2))
        year1 = CInt(Strings.Right(Format(MyDate, "dd/MM/yyyy"), 4))
        ' Years after 2010 get a two-digit year, so 5 March 2014 becomes "03/05/14". Years up to
        ' 2010 keep four digits, so 5 March 2009 becomes "03/05/2009".
        If year1 > 2010 Then
            i = CInt(CStr(year1 - 2000))
            ReDim strArr(4)
            strArr(0) = Strings.Right("0" & CStr(month), 2)
            strArr(1) = "/"
            strArr(2) = Strings.Right("0" & CStr(day1), 2)
            strArr(3) = "/"
            strArr(4) = Strings.Right("0" & CStr(i), 2)
            TempDate = String.Concat(strArr)
        Else
            ReDim strArr(4)
            strArr(0) = Strings.Right("0" & CStr(month), 2)
            strArr(1) = "/"
            strArr(2) = Strings.Right("0" & CStr(day1), 2)
            strArr(3) = "/"
            strArr(4) = Strings.Right("0" & CStr(year1), 4)
            TempDate = String.Concat(strArr)
        End If
        Return TempDate

        '/////////////////////////////////////////////

    End Function

    Private Sub ExportToFile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click

        '/////////Button Click Event Code/////////

        Dim sfd As SaveFileDialog
        ' An empty grid returns before any dialog is shown.
        If SplitsView.RowCount = 0 Then Return
        sfd = New SaveFileDialog
        With sfd
            If SplitsView.RowCount < 1 Then
                .FileName = "Sales Register"
            Else
                .FileName = "Cash To Invoice Register"
            End If
            .Filter = "Excel Files(2003) (*.xls)|*.xls|Excel Files (2007-13) (*.xlsx)|*.xlsx"
            .DefaultExt = "xlsx"
            .InitialDirectory = Trim(CurDir())
            .RestoreDirectory = True
        End With
        If sfd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' A name ending in ".xls" gets the older format, and every other name, ".xlsx"
            ' included, gets XLSX.
            If Strings.Right(sfd.FileName, 4) = ".xls" Then
                Splits.ExportToXls(sfd.FileName)
            Else
                Splits.ExportToXlsx(sfd.FileName)
            End If
            ' Opens the saved file with its associated program. Using only releases the Process
            ' object.
            Using exportProcess As Process = Process.Start(sfd.FileName)
            End Using
        End If
    End Sub

    Private Sub ConfirmAndPostInvoice_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click

        '/////////Button Click Event Code/////////

        Dim customerName As String
        Dim ans As Byte
        If TryCast(Splits.MainView, GridView).RowCount = 0 Then Return
        ' Only the first selected row is read. A total that converts to zero or less stops the
        ' conversion before the question is asked.
        _lastCashAmount = CLng(SplitsView.GetRowCellValue(SplitsView.GetSelectedRows()(0), "Total Amount"))
        If IsNothing(_lastCashAmount) Or _lastCashAmount <= 0 Then
            Return
        End If
        customerName = CStr(SplitsView.GetRowCellValue(SplitsView.GetSelectedRows()(0), "Customer"))
        ' The DialogResult is kept as a Byte, so Yes compares as 6.
        ans = CByte(MessageBox.Show("Do you want to convert the cash bill of " & customerName & " to an invoice?", "Question", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1))
        If ans = DialogResult.Yes Then
            If TryCast(Splits.MainView, GridView).RowCount = 0 Then
                Return
            End If
            ' All three flags are set before ShowInvoiceDetail runs, and the form closes only
            ' after that call returns.
            DatabaseModule.IsDataLoaded = True
            DatabaseModule.IsUpdating = True
            DatabaseModule.IsFiltered = True
            ShowInvoiceDetail()
            Me.Close()
        End If
    End Sub

    Private Sub ValidateSelection_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEdit.Click

        '/////////Button Click Event Code/////////

        If TryCast(Splits.MainView, GridView).RowCount = 0 Then
        End If
    End Sub

    Private Sub HandleKeyDownCommand(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateTimePicker1.KeyDown

        '/////////Function Call Event Code/////////

        If e.KeyCode = Keys.Enter Then
            ' Suppressing the key press keeps Enter from reaching the picker. The sent Tab then
            ' moves focus to the next control.
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub HandleKeyUpCommand(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Splits.KeyUp

        '/////////Function Call Event Code/////////

        If e.KeyCode = Keys.Enter Then
            ' Here this runs on key-up over the grid, so the Tab is sent after Enter has already
            ' been handled.
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")    '//// sending tab event to move the cell focus and let the edit mode unaltered /////
        End If
    End Sub

End Class
