' Configures a user-management form: on load it sets fonts, enables printing by security check,
' switches cash-only controls, disables editing, builds the user list grid and loads users, while
' key presses route to the form's new, edit, abort, save and close handlers. Key codes, flags and
' sizes are read from ResourceReader and column texts from StringTable2, each by numeric offset.
' ConfigureGrid adds the columns before LoadUserList is called.
Imports BelriRia.cBase
Imports BelriRia.blUser
Imports BelriRia.cLangues
Imports BelriRia.uGeneral
Imports BelriRia.uBase
Imports DevComponents.DotNetBar
Imports System.Text
Imports DevComponents.DotNetBar.TabStrip
Imports BelriRia.cPopUp
Imports Support

Partial Public Class frmUser
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    Friend WithEvents ReportAccountButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ActionButton As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CloseItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TitleLabel2 As DevComponents.DotNetBar.LabelX
#End Region

#Region "General"
    ''' <summary>
    ''' Each shortcut key code is read at run time and compared in order, so the first matching Case
    ''' wins if two offsets hold the same code.
    ''' </summary>
    Private Sub HandleKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case CType(ResourceReader.ReadInt32(143360), Keys)
                OnNewClick(sender, e)
            Case CType(ResourceReader.ReadInt32(143364), Keys)
                OnEditClick(sender, e)
            ' This case has no body, so its key is matched and then ignored.
            Case CType(ResourceReader.ReadInt32(143368), Keys)
            Case CType(ResourceReader.ReadInt32(143372), Keys)
                ' The suppress flag is set before aborting, so when the stored value is nonzero
                ' the key press does not also reach the focused control.
                e.SuppressKeyPress = ResourceReader.ReadInt32(143376) <> 0
                OnAbortClick(sender, e)
            Case CType(ResourceReader.ReadInt32(143380), Keys)
                SaveUserClick(sender, e)
            Case CType(ResourceReader.ReadInt32(143384), Keys)
                Me.Close()
        End Select
    End Sub

    Private Sub HandleFormLoad2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The byte cast of ARABIC_CHARSET becomes the font's GDI character set.
        Me.Font = New Font("pdf-intl", 10, FontStyle.Regular, GraphicsUnit.Point, CType(ARABIC_CHARSET, Byte))
        ' Printing is enabled only when the security check passes for this form's Name and
        ' VIEW_METHOD.
        btnPrint1.Enabled = SecurityActionAllowed(Me.Name, VIEW_METHOD)
        ' The check box and lblTitle take opposite visibility from the same flag, so exactly one
        ' of them shows.
        chkCashInOnly.Visible = USING_ONLY_CASH_ACCOUNT
        lblTitle.Visible = Not USING_ONLY_CASH_ACCOUNT
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        dgCurrent.Text = ""
        SetControlsEnabled(False)
        ConfigureGrid()
        LoadUserList(ResourceReader.ReadInt32(143424) <> 0)
    End Sub

    Private Sub HandleFormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The form is disposed as soon as it closes, and finalization is suppressed because
        ' Dispose has already run.
        Me.Dispose()
        GC.SuppressFinalize(Me)
    End Sub

    Private Sub ConfigureGrid()
        Dim checkColumn As DataGridViewCheckBoxColumn
        ' grid and dgList refer to the same control, so settings through either one affect the
        ' same grid.
        Dim grid As DevComponents.DotNetBar.Controls.DataGridViewX = dgList
        grid.AllowUserToAddRows = ResourceReader.ReadInt32(143428) <> 0
        grid.AllowUserToDeleteRows = ResourceReader.ReadInt32(143432) <> 0
        grid.AllowUserToResizeColumns = ResourceReader.ReadInt32(143436) <> 0
        grid.AllowUserToResizeRows = ResourceReader.ReadInt32(143440) <> 0
        grid.MultiSelect = ResourceReader.ReadInt32(143444) <> 0
        grid.SelectionMode = CType(ResourceReader.ReadInt32(143448), DataGridViewSelectionMode)
        grid.ReadOnly = ResourceReader.ReadInt32(143452) <> 0
        grid.Font = New Font("pdf-intl", ResourceReader.ReadSingle(143456))
        ' Columns.Add takes the column name first and the header text second, and this first
        ' column uses one string for both.
        grid.Columns.Add(StringTable2.GetString(278281), StringTable2.GetString(278281))
        grid.Columns.Add(StringTable2.GetString(278294), StringTable2.GetString(278307))
        grid.Columns.Add(StringTable2.GetString(277915), StringTable2.GetString(278328))
        grid.Columns.Add(StringTable2.GetString(278345), StringTable2.GetString(277932))
        checkColumn = New DataGridViewCheckBoxColumn()
        dgList.Columns.Add(checkColumn)
        ' Name and header are set after the column is added, which still applies because the grid
        ' holds this same column object.
        checkColumn.Name = StringTable2.GetString(278370)
        checkColumn.HeaderText = StringTable2.GetString(278393)
        ' The column index and its visibility flag are both read from resources.
        grid.Columns(ResourceReader.ReadInt32(143460)).Visible = ResourceReader.ReadInt32(143464) <> 0
        grid.RowHeadersVisible = ResourceReader.ReadInt32(143468) <> 0
        grid.RowTemplate.Height = ResourceReader.ReadInt32(143472)
        grid.RowTemplate.MinimumHeight = ResourceReader.ReadInt32(143476)
        grid.ColumnHeadersHeight = ResourceReader.ReadInt32(143480)
        grid.ColumnHeadersHeightSizeMode = CType(ResourceReader.ReadInt32(143484), DataGridViewColumnHeadersHeightSizeMode)
        grid.EnableHeadersVisualStyles = ResourceReader.ReadInt32(143488) <> 0
        grid.RowHeadersDefaultCellStyle.SelectionBackColor = Color.Empty
        grid.AlternatingRowsDefaultCellStyle.BackColor = Color.WhiteSmoke
        grid.DefaultCellStyle.SelectionBackColor = SystemColors.Highlight
        grid.DefaultCellStyle.SelectionForeColor = Color.White
        grid.AutoSizeColumnsMode = CType(ResourceReader.ReadInt32(143492), DataGridViewAutoSizeColumnsMode)
        ' The columns are resized once, after the auto-size mode has been set.
        grid.AutoResizeColumns()
        grid.RowsDefaultCellStyle.BackColor = Color.White
        ' headerStyle is the grid's own header style object, so the colours and font below change
        ' the headers directly.
        Dim headerStyle As DataGridViewCellStyle = grid.ColumnHeadersDefaultCellStyle
        headerStyle.BackColor = Color.SteelBlue
        headerStyle.ForeColor = Color.White
        headerStyle.Font = New Font("pdf-intl", ResourceReader.ReadSingle(143496), CType(ResourceReader.ReadInt32(143500), FontStyle))
    End Sub

#End Region
End Class
