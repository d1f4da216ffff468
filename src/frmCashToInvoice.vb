' Partial form class: field initializers create three helper objects per instance, then the
' constructor builds the designer controls.
Imports System.Data.OleDb

Partial Public Class frmCashToInvoice
    Private _lastCashAmount As Long

    Private _featureEnabled As Boolean = False

    Private _comboBoxData As clsComboBoxData = New clsComboBoxData
    Private _database As clsDataBase = New clsDataBase
    Private _dataGrid As clsDataGrid = New clsDataGrid


    Private _cashInvoiceTable As DataTable

    ''' <summary>
    ''' Initializers run before this body, so the helpers already exist when InitializeComponent
    ''' creates the controls.
    ''' </summary>
    Public Sub New()

        ' Cet appel est exigé par le concepteur.
        InitializeComponent()

    End Sub

End Class
