Imports System.IO
Imports Support

''' <summary>
''' The names under which the stock window's pieces reach its one grid, its grid view, search box,
''' count label and export item, and the procedures they call under other names.
''' </summary>
Partial Public Class frmStockMain
    Inherits System.Windows.Forms.Form

    Friend ReadOnly Property grdStockView As DevExpress.XtraGrid.GridControl
        Get
            Return gc_main
        End Get
    End Property

    Friend ReadOnly Property grd_StockData As DevExpress.XtraGrid.GridControl
        Get
            Return gc_main
        End Get
    End Property

    Friend ReadOnly Property GridControlDetail As DevExpress.XtraGrid.GridControl
        Get
            Return gc_main
        End Get
    End Property

    Friend ReadOnly Property DxGrid1 As DevExpress.XtraGrid.GridControl
        Get
            Return gc_main
        End Get
    End Property

    Friend ReadOnly Property gridMain As DevExpress.XtraGrid.GridControl
        Get
            Return gc_main
        End Get
    End Property

    Friend ReadOnly Property StockGridControl As DevExpress.XtraGrid.GridControl
        Get
            Return gc_main
        End Get
    End Property

    Friend ReadOnly Property dgvStockView As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return gv_main
        End Get
    End Property

    Friend ReadOnly Property grd_StockDetailView As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return gv_main
        End Get
    End Property

    Friend ReadOnly Property GridViewDetial As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return gv_main
        End Get
    End Property

    Friend ReadOnly Property gridViewMain As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return gv_main
        End Get
    End Property

    Friend ReadOnly Property txtSearchStock As System.Windows.Forms.TextBox
        Get
            Return txt_search
        End Get
    End Property

    Friend ReadOnly Property lblStatus As System.Windows.Forms.Label
        Get
            Return lblRecordCount
        End Get
    End Property

    Friend ReadOnly Property btnExport As DevComponents.DotNetBar.ButtonItem
        Get
            Return bni_Export
        End Get
    End Property

    Friend ReadOnly Property BtnExportToExcel As DevComponents.DotNetBar.ButtonItem
        Get
            Return bni_Export
        End Get
    End Property

    ' Whether the load's task dialog shows its extra part; the load turns it off.
    Private TaskDialogShowMore As Boolean

    ''' <summary>The program's text table entry (see StringTable2).</summary>
    Private Function R(ByVal id As Integer) As String
        Return StringTable2.GetString(id)
    End Function

    Private Function LoadStockData(ByVal isFilter As Boolean, ByVal param2 As Long) As DataTable
        Return SearchData(isFilter, param2)
    End Function

    Private Function LoadStockTable(ByVal isFilter As Boolean, ByVal param2 As Long) As DataTable
        Return SearchData(isFilter, param2)
    End Function

    Private Sub InitializeGridColumns()
        ConfigureGridColumns()
    End Sub

    Private Sub initScreen()
        ConfigureGridColumns()
    End Sub

    Private Sub SearchStock(ByVal sender As Object, ByVal e As EventArgs)
        ApplyDisplaySettings(sender, e)
    End Sub

    Private Sub btnSAVE_Click(ByVal sender As Object, ByVal e As EventArgs)
        SaveStockReport(sender, e)
    End Sub

    Private Sub btnEDIT_Click(ByVal sender As Object, ByVal e As EventArgs)
        grd_StockData_DoubleClick(sender, e)
    End Sub

    ''' <summary>The text of the last query the window ran.</summary>
    Private ReadOnly Property CmdSql As String
        Get
            Return DatabaseModule.SqlText
        End Get
    End Property

    ''' <summary>Loads the stock list into the window (SearchData builds and runs its query).</summary>
    Private Sub loadStockScreen(ByVal window As frmStockMain, ByVal sql As String)
        window.ApplyDisplaySettings(window, EventArgs.Empty)
    End Sub

    ''' <summary>A period's date as the stock queries write it, like the received list's.</summary>
    Private Function FormatDate(ByVal value As Date) As String
        Return StringDateHelpers.FormatDateLong(value)
    End Function

    ''' <summary>The name an exported report is saved under: the window's title.</summary>
    Private Function GetReportName() As String
        Return Me.Text
    End Function

    ''' <summary>The name of the program's folder, for the exported file's name.</summary>
    Private ReadOnly Property _StrFolderName As String
        Get
            Return Path.GetFileName(Application.StartupPath)
        End Get
    End Property

    ''' <summary>The program's log file, beside the program.</summary>
    Private ReadOnly Property LogFile As String
        Get
            Return Path.Combine(Application.StartupPath, "BelriRia.log")
        End Get
    End Property

    ''' <summary>Adds a dated line to the log file.</summary>
    Private Sub LogEvent(ByVal file As String, ByVal message As String)
        System.IO.File.AppendAllText(file, Now.ToString("s") & " " & message & Environment.NewLine)
    End Sub

    ''' <summary>Opens the program's manual, as the main window's Help item does.</summary>
    Private Sub displayHelp(ByVal window As Form)
        Process.Start(StringTable2.GetString(177776))
    End Sub

    ''' <summary>Shows the main window's ribbon again.</summary>
    Private Sub ShowRibbonBar(ByVal window As Form)
        ReportContext.ActiveDocument.MainWindow.RibbonControl1.Visible = True
    End Sub

    ''' <summary>Brings the main window, the screen before this one, back to the front.</summary>
    Private Sub SwitchToPreviousSkin(ByVal window As Form)
        ReportContext.ActiveDocument.MainWindow.Activate()
    End Sub
End Class
