Imports Support

Partial Public Class frmQuotationDetail
    Inherits System.Windows.Forms.Form

#Region "Item grid settings"

    ''' <summary>
    ''' Non-zero while the item grid's lines may be edited.
    ''' </summary>
    Private gi_Editable As Integer = 1
    Private ReadOnly gs_GridFont As String = SystemFonts.DefaultFont.Name
    Private ReadOnly gi_GridFontSize As Single = SystemFonts.DefaultFont.Size

    ' Names of the item grid's columns.
    Private Const gs_ProductCode As String = "ProductCode"
    Private Const gs_Product As String = "sDes"
    Private Const gs_UnitPrice As String = "curPrice"
    Private Const gs_Discount As String = "Discount"
    Private Const gs_VATType As String = "VATType"
    Private Const gs_Quantity As String = "iQty"
    Private Const gs_TotalWOVAT As String = "TotalWOVAT"
    Private Const gs_TotalWVAT As String = "curTotal"
    Private Const gs_Remove As String = "Remove"
    Private Const gs_RemoveBtn As String = "X"
    Private Const gs_InHouse As String = "InHouse"
    Private Const gs_PurPrice As String = "PurPrice"

#End Region

#Region "Stock check of the edited line"

    ''' <summary>
    ''' Cell positions in the stock record of the edited line's item.
    ''' </summary>
    Private Enum _SC100_Stock
        colQty1_SC100
        colUnit1_SC100
        colIDUN100_SC100
    End Enum

    ''' <summary>
    ''' Cell positions in the quotation's item grid (InitializeDetailGrid): the description cells
    ''' (the grid has one, sDes), the code and the unit key (sUnit).
    ''' </summary>
    Private Enum UG010002Quotation
        colDESI01001_GridDet = 1
        colDESI02001_GridDet = 1
        colDESI03001_GridDet = 0
        colIDUN100_GridDet = 16
    End Enum

    ''' <summary>
    ''' The values of one grid line, read by cell position; an absent line reads as empty.
    ''' </summary>
    Private NotInheritable Class LineValues
        Private ReadOnly _row As DataGridViewRow

        Public Sub New(ByVal row As DataGridViewRow)
            _row = row
        End Sub

        Public Function Cells(ByVal index As Integer) As Object
            If _row Is Nothing OrElse index < 0 OrElse index >= _row.Cells.Count Then Return ""
            Return If(_row.Cells(index).Value, "")
        End Function
    End Class

    ''' <summary>
    ''' The line being edited in the item grid.
    ''' </summary>
    Private ReadOnly Property RowEdit As LineValues
        Get
            Return New LineValues(dgvData.CurrentRow)
        End Get
    End Property

    ''' <summary>
    ''' The index of the line being edited.
    ''' </summary>
    Private ReadOnly Property UQR As Integer
        Get
            If dgvData.CurrentRow Is Nothing Then Return -1
            Return dgvData.CurrentRow.Index
        End Get
    End Property

    ''' <summary>
    ''' The stock record of the edited line's item; empty until one is read.
    ''' </summary>
    Private SB1100 As New LineValues(Nothing)

    ''' <summary>
    ''' The grid whose edit box the quantity keys read.
    ''' </summary>
    Private ReadOnly Property GridEdit As DataGridView
        Get
            Return dgvData
        End Get
    End Property

    ''' <summary>
    ''' True while the edited line is a serial line.
    ''' </summary>
    Private GRDSerieTag As Boolean

    ''' <summary>
    ''' The quantity (and unit) typed in the quantity dialogs.
    ''' </summary>
    Private FrmInsertQuantityTag As String = ""
    Private FrmInsertQuantityPriceTag As String = ""

    Private Function ReportGrid(ByVal grid As DataGridView) As Object
        Return grid
    End Function

    ''' <summary>
    ''' Whether the line at the index exists and holds an item code.
    ''' </summary>
    Private Function ValidateRow(ByVal rowIndex As Integer) As Boolean
        If rowIndex < 0 OrElse rowIndex >= dgvData.Rows.Count Then Return False
        Return Trim(CStr(RowEdit.Cells(UG010002Quotation.colDESI03001_GridDet))) <> ""
    End Function

    ''' <summary>
    ''' Whether the unit typed for the line is the unit of the item's stock record.
    ''' </summary>
    Private Function ValidateUnit(ByVal description1 As String, ByVal description2 As String, ByVal unit As String, ByVal stockUnit As Object, ByVal unitKey As String, ByVal stockUnitKey As Object) As Boolean
        Return UCase(Trim(unit)) = UCase(Trim(CStr(stockUnit))) AndAlso Trim(unitKey) = Trim(CStr(stockUnitKey))
    End Function

    Private Sub DeleteRowFromGridDet(ByVal rowIndex As Integer)
        If rowIndex < 0 OrElse rowIndex >= dgvData.Rows.Count Then Exit Sub
        dgvData.Rows.RemoveAt(rowIndex)
        CalculateTotals()
    End Sub

    ''' <summary>
    ''' Asks for the line's quantity; the answer is left in FrmInsertQuantityTag.
    ''' </summary>
    Private Function f_frmInsertQuantity(ByVal owner As Form) As DialogResult
        Dim answer As String = InputBox("", owner.Text, FrmInsertQuantityTag)
        If answer = "" Then Return DialogResult.Cancel
        FrmInsertQuantityTag = answer
        Return DialogResult.OK
    End Function

    ''' <summary>
    ''' Asks for the line's quantity and price; the answer is left in FrmInsertQuantityPriceTag.
    ''' </summary>
    Private Function f_frmInsertQuantityPrice(ByVal owner As Form) As DialogResult
        Dim answer As String = InputBox("", owner.Text, FrmInsertQuantityPriceTag)
        If answer = "" Then Return DialogResult.Cancel
        FrmInsertQuantityPriceTag = answer
        Return DialogResult.OK
    End Function

    ''' <summary>
    ''' The value of a typed calculation such as 2*3 or 10+5; plain numbers read as themselves.
    ''' </summary>
    Private Function ConvertCalc(ByVal owner As Form, ByVal expression As String) As Double
        Try
            Return CDbl(New DataTable().Compute(expression, ""))
        Catch ex As Exception
            Return Val(expression)
        End Try
    End Function

#End Region

#Region "Item pick lists"

    Private ReadOnly Property IsCatPickListVisible As Boolean
        Get
            Return cmbPickCat.Visible
        End Get
    End Property

    ''' <summary>
    ''' Separator between length and width in a dimension.
    ''' </summary>
    Private Const LBXDimensionSeparatorComboSeparate As String = "x"

    Private Function FormatDimension(ByVal dimension As String) As String
        Return Trim(dimension)
    End Function

    Private Sub CloseItemPickListDropDown(ByVal combo As ComboBox)
        combo.DroppedDown = False
    End Sub

    Private Sub ShowCatItemDropDown(ByVal category As ComboBox, ByVal quantity As ComboBox)
        CloseItemPickListDropDown(quantity)
        category.DroppedDown = True
    End Sub

    ''' <summary>
    ''' The pick list's entries: the categories with their dimensions.
    ''' </summary>
    Private Function GetDataForItemPickList() As AutoCompleteStringCollection
        Dim list As New AutoCompleteStringCollection()
        For Each item As Object In cmbPickCat.Items
            list.Add(CStr(item))
        Next
        Return list
    End Function

    ''' <summary>
    ''' The pick list's entries with the dimension part left off.
    ''' </summary>
    Private Function GetCatNameWithoutDimension() As AutoCompleteStringCollection
        Dim list As New AutoCompleteStringCollection()
        For Each item As Object In cmbPickCat.Items
            Dim name As String = CStr(item)
            Dim cut As Integer = name.IndexOf(LBXDimensionSeparatorComboSeparate)
            list.Add(If(cut > 0, Trim(name.Substring(0, cut)), name))
        Next
        Return list
    End Function

    Private Sub UpdateCatPickListSource(ByVal list As AutoCompleteStringCollection)
        cmbPickCat.Items.Clear()
        For Each name As String In list
            cmbPickCat.Items.Add(name)
        Next
    End Sub

#End Region

#Region "Form helpers"

    ''' <summary>
    ''' The status a quotation has before it is approved.
    ''' </summary>
    Private Enum enmStatus
        UnApprove = 0
    End Enum

    Private ReadOnly ApplicationTitle As String = My.Application.Info.Title
    Private Const mmsgRsPleaseSaved As String = ""

    ' Billing-name lookups of the customer combo.
    Private Const mconQueryNone As String = ""
    Private Const mconFieldBillingName As String = "BillingID"
    Private Const mconFieldQuotationMasterBillingName As String = "BillingName"
    Private Const sqlQuotationBillingName As String = "SELECT BillingID, BillingName FROM tblBillingName"
    Private Const mconSQLGetCustomerBillingName As String = "SELECT BillingName FROM tblBillingName WHERE CustomerID = ?"

    ''' <summary>
    ''' Moves the focus to the next control in tab order.
    ''' </summary>
    Private Sub SetNextControlFocus(ByVal sender As Object)
        Me.SelectNextControl(CType(sender, Control), True, True, True, True)
    End Sub

    ''' <summary>
    ''' Lets go of the window's controls once it has closed.
    ''' </summary>
    Private Sub ReleaseMyControl(ByVal form As Form)
        For Each c As Control In form.Controls
            c.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Lets go of the report shown in the window's viewer.
    ''' </summary>
    Private Sub ReleaseReportObjects(ByVal form As frmQuotationDetail)
        form.viewer1.Document = Nothing
    End Sub

#End Region

    ''' <summary>
    ''' What the A402 quotation layout prints about the quotation besides its boxes: whether it goes
    ''' to a family rather than a client, its language (0 the local one, 1 English), the kind of form
    ''' it prints as (arQuotationA402's document kinds, 0 for none) and its four note texts.
    ''' </summary>
    Friend bFamiliar As Boolean
    Friend iLanguage As Integer
    Friend iIDFormDetl As Integer
    Friend sNote1, sNote2, sNote3, sNote4 As String

End Class
