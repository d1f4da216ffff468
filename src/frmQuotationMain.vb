' Sets up the quotation form by reading a feature flag and creating its combo-box, database and
' grid helpers before designer initialization runs.
Imports A = Support

Partial Public Class frmQuotationMain
    Dim _cachedTotal As Long
    Private _isFeatureEnabled As Boolean
    Private _comboBoxData As clsComboBoxData
    Private _database As clsDataBase
    Private _dataGrid As clsDataGrid
    Private _quotationTable As DataTable
    Public Sub New()
        ' Any nonzero stored value turns the feature on; zero turns it off.
        _isFeatureEnabled = (A.ConstantTable.ReadInt32(107324) <> 0)
        _comboBoxData = New clsComboBoxData
        _database = New clsDataBase
        _dataGrid = New clsDataGrid
        InitializeComponent()
    End Sub
End Class
