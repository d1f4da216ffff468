Imports Support

Partial Public Class frmQuotationMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The branch ID that stands for every branch.
    ''' </summary>
    Private Const gBranchIDAll As Long = -1

    ''' <summary>
    ''' The item-wise list: the saved lines of the quotations that BuildQuotationTable lists
    ''' (AllBranch and pBranchID choose the branches there), with the title, rate, amount and grand
    ''' total columns that its group summaries read: a line's item, unit price, total before VAT and
    ''' total with VAT. The quotation lines' own table is named only by hidden strings, so they are
    ''' read from QuotationDetail, named after the quotation window's line grid (grdQuotationDetail)
    ''' and its columns; the list is empty while no lines are saved.
    ''' </summary>
    Private Function BuildItemTable(Optional AllBranch As Boolean = False, Optional pBranchID As Long = 0) As DataTable
        Dim quotations As New HashSet(Of Long)(BuildQuotationTable(AllBranch, pBranchID).AsEnumerable().Select(Function(row) CLng(row("ID"))))
        Dim table As New DataTable
        Using adapter As New OleDb.OleDbDataAdapter("Select QuotationID, sDes As prneprTitle, curPrice As prneprRate, TotalWOVAT As prnefnTotalAmount, curTotal As prneprGrandTotal From QuotationDetail", DatabaseModule.Connection)
            adapter.Fill(table)
        End Using
        For Each line As DataRow In table.Select()
            If Not quotations.Contains(CLng(line("QuotationID"))) Then line.Delete()
        Next
        table.AcceptChanges()
        Return table
    End Function

    ''' <summary>
    ''' The item-wise list's columns.
    ''' </summary>
    Private Enum eProduct
        prneprTitle
        prneprRate
        prnefnTotalAmount
        prneprGrandTotal
    End Enum

    ''' <summary>
    ''' What a group summary shows: an average, a sale total or a product count.
    ''' </summary>
    Private Enum Constants
        eAverage
        eSale
        eProduct
    End Enum

    ''' <summary>
    ''' The display format of a group summary of the given kind.
    ''' </summary>
    Private Function getValue(ByVal kind As Constants) As String
        If kind = Constants.eProduct Then Return "{0}"
        Return "{0:n2}"
    End Function

    ''' <summary>
    ''' Whether the program's settings show the named column: a kept setting of that name answers
    ''' by its Y/N value; a column that no setting names shows.
    ''' </summary>
    Private Function SetupProgramValue(ByVal name As String) As Boolean
        If My.Settings.Properties(name) Is Nothing Then Return True
        Return CStr(My.Settings(name)) = "Y"
    End Function

    ''' <summary>
    ''' Fills a yes/no choice box.
    ''' </summary>
    Private Sub FillComboWithBoolean(ByVal combo As ComboBox)
        combo.Items.Clear()
        combo.Items.Add(True)
        combo.Items.Add(False)
        combo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Prepares the view for the group summaries: grouping shown, editing off.
    ''' </summary>
    Private Sub SetUpGridData(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
        view.OptionsBehavior.Editable = False
    End Sub

    Private Sub ShowWarningMessage(ByVal message As String)
        MessageBox.Show(message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End Sub

#Region "Column captions"

    ''' <summary>
    ''' The captions of the item-wise columns, read from the translated-message table.
    ''' </summary>
    Private NotInheritable Class CaptionTable
        Friend Function GetStringEx(ByVal table As Object, ByVal key As Object) As String
            ' A caption already read from the table is its own text.
            If TypeOf key Is String Then Return CStr(key)
            Return PubTranslate.Translate(CInt(key))
        End Function
    End Class

    Private ReadOnly _objTranslation As New CaptionTable

    ''' <summary>
    ''' The program's translated-message table.
    ''' </summary>
    Private NotInheritable Class App
        Friend Shared ReadOnly DB As New TranslationSource
    End Class

    Private NotInheritable Class TranslationSource
        Friend ReadOnly Translation As Object
    End Class

    Private NotInheritable Class ApplicationModule
        Friend Enum PublicModules
            prodno
            lblGroupQty
            labelGroupPrice
            labelGQP
            labelDisTotQuantityPrice
            labelQPQD
            LBLTOTALHTCA
            labelLabelNetPrice
            labellabelTotatTTC
        End Enum
    End Class

#End Region

End Class
