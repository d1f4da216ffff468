''' <summary>
''' The program-wide names that the supplier window reads: the supplier table and its columns,
''' the list query and sort, the language and font of the windows, and today's date.
''' </summary>
Module AppGlobal
    ''' <summary>
    ''' One column of a table: its name in the database, the name it takes in a loaded table, and
    ''' the value a new row starts with.
    ''' </summary>
    Friend Structure ColumnStruct
        Public ColumnName As String
        Public Mapping As String
        Public [Default] As Object

        Public Sub New(ByVal name As String, ByVal defaultValue As Object)
            ColumnName = name
            Mapping = name
            [Default] = defaultValue
        End Sub
    End Structure

    ''' <summary>
    ''' The supplier table, and the positions of its columns in SupplierTableColumnStruct.
    ''' </summary>
    Friend Const SupplierTable As String = "tblSupplier"
    Friend Const SupIDCol As Integer = 0
    Friend Const SupNameCol As Integer = 1
    Friend Const SupAddressCol As Integer = 2
    Friend Const SupAddress2Col As Integer = 3
    Friend Const SupAddress3Col As Integer = 4
    Friend Const SupPhoneCol As Integer = 5
    Friend Const SupFaxCol As Integer = 6
    Friend Const SupContactCol As Integer = 7
    Friend Const SupMobileCol As Integer = 8
    Friend Const SupEmailCol As Integer = 9
    ''' <summary>
    ''' The identifier and the name under the names a supplier search gives them.
    ''' </summary>
    Friend Const NameForID As Integer = 10
    Friend Const NameForAddress As Integer = 11

    Friend SupplierTableColumnStruct() As ColumnStruct = {
        New ColumnStruct("SupplierID", 0), New ColumnStruct("SupplierName", ""),
        New ColumnStruct("Address", ""), New ColumnStruct("Address2", ""), New ColumnStruct("Address3", ""),
        New ColumnStruct("Phone", ""), New ColumnStruct("Fax", ""), New ColumnStruct("Contact", ""),
        New ColumnStruct("Mobile", ""), New ColumnStruct("Email", ""),
        New ColumnStruct("SupplierID", 0), New ColumnStruct("SupplierName", "")}

    ''' <summary>
    ''' The supplier list's columns that the list hides.
    ''' </summary>
    Friend supAllBook As New ColumnStruct("AllBook", 0)
    Friend supAddress As ColumnStruct = SupplierTableColumnStruct(SupAddressCol)
    Friend supDistrict As New ColumnStruct("District", "")
    Friend supState As New ColumnStruct("State", "")
    Friend supZip As New ColumnStruct("Zip", "")
    Friend supTel As ColumnStruct = SupplierTableColumnStruct(SupPhoneCol)
    Friend supFax As ColumnStruct = SupplierTableColumnStruct(SupFaxCol)
    Friend supPrefix As New ColumnStruct("Prefix", "")
    Friend supGroupDistinct As New ColumnStruct("GroupDistinct", "")

    ''' <summary>
    ''' The supplier list's query (its ORDER BY is appended), the table its sort column is
    ''' qualified with, and the default sort.
    ''' </summary>
    Friend Const SqlSupplier As String = "SELECT * FROM " & SupplierTable & " "
    Friend Const cNameTableStock As String = SupplierTable
    Friend gSupDefaultSort As String = SupplierTableColumnStruct(SupNameCol).ColumnName
    ''' <summary>
    ''' When set, the supplier list shows its address columns too.
    ''' </summary>
    Friend gSupWithAddress As Boolean
    ''' <summary>
    ''' The query being built by the window that is loading its list.
    ''' </summary>
    Friend strsql As String
    ''' <summary>
    ''' The helper that runs the list queries.
    ''' </summary>
    Friend myDoSql As New DBManager

    ''' <summary>
    ''' The windows' font family (no file names it, so it is empty and the default font shows), and
    ''' whether they show the English layout.
    ''' </summary>
    Friend Const FONT_NAME_MAIN As String = ""
    Friend isEngLish As Boolean = True
    ''' <summary>
    ''' When set, a post code is typed by hand rather than picked.
    ''' </summary>
    Friend IsManualZipCodeEntry As Boolean

    ''' <summary>
    ''' The numbered caption texts. They belong to the program's hidden text table, which is not
    ''' part of this source, so each is empty.
    ''' </summary>
    Friend Function RS(ByVal index As Integer) As String
        Return String.Empty
    End Function

    ''' <summary>
    ''' The text with its underscores shown as spaces (column names as captions).
    ''' </summary>
    Friend Function cDeleteUnderline(ByVal text As String) As String
        Return If(text, "").Replace("_", " ")
    End Function

    ''' <summary>
    ''' Today's date, without the time.
    ''' </summary>
    Friend Function GetToDay() As Date
        Return DateAndTime.Today
    End Function

    ''' <summary>
    ''' Clears what a closing window kept for the next: the query it was building.
    ''' </summary>
    Friend Sub resetAllMemoryVariable()
        strsql = String.Empty
    End Sub

    ''' <summary>
    ''' Ends a window's work when it closes: the wait cursor it may have left goes.
    ''' </summary>
    Friend Sub initFormComplete(ByVal window As Form)
        window.Cursor = Cursors.Default
    End Sub
End Module

''' <summary>
''' Runs a query over the program's connection and hands back its rows as a table.
''' </summary>
Friend Class DBManager
    Friend Shared Function GetDataTable(ByVal sql As String) As DataTable
        Dim table As New DataTable()
        If Support.DatabaseModule.Connection.State = ConnectionState.Closed Then Support.DatabaseModule.Connection.Open()
        Using adapter As New OleDb.OleDbDataAdapter(sql, Support.DatabaseModule.Connection)
            adapter.Fill(table)
        End Using
        Return table
    End Function

    ''' <summary>
    ''' The query's columns come back under the names the query gives them; columns and names
    ''' list them in that order, and the last argument is the query's flag.
    ''' </summary>
    Friend Shared Function GetDataTable(ByVal sql As String, ByVal columns() As String, ByVal names() As String, ByVal flag As String) As DataTable
        Return GetDataTable(sql)
    End Function

    ''' <summary>
    ''' Closes the connection that the last query opened.
    ''' </summary>
    Friend Sub DumpData()
        Support.DatabaseModule.Connection.Close()
    End Sub
End Class

''' <summary>
''' The progress display of a long load.
''' </summary>
Friend NotInheritable Class modProgressBar
    Friend Shared Sub DisplayProgress()
        If Support.ProgressBarHolder.ProgressBar IsNot Nothing Then Support.ProgressBarHolder.ProgressBar.Visible = True
    End Sub
End Class

''' <summary>
''' The master lists in the combo boxes.
''' </summary>
Friend NotInheritable Class clsMasters
    ''' <summary>
    ''' Fills the combo box from the table's field (its key in keyField).
    ''' </summary>
    Friend Shared Sub SelectComboBoxData(ByVal data As clsComboBoxData, ByVal combo As ComboBox, ByVal table As String, ByVal field As String, ByVal keyField As String)
        data.PopulateComboBox(combo, table, field, keyField)
    End Sub

    ''' <summary>
    ''' Selects the entry whose text is the value.
    ''' </summary>
    Friend Shared Sub SelectComboBoxValue(ByVal data As clsComboBoxData, ByVal combo As ComboBox, ByVal value As String, ByVal field As String)
        combo.SelectedIndex = combo.FindStringExact(value)
    End Sub
End Class

''' <summary>
''' Sets up a window's controls when it opens.
''' </summary>
Friend NotInheritable Class mdlGeneral
    ''' <summary>
    ''' Gives the window's labels its text colour (modMain.ColorAllLabels).
    ''' </summary>
    Friend Shared Sub InitializeControls(ByVal window As Form)
        ColorAllLabels(window)
    End Sub
End Class
