' Sets up and runs a read-only search results window. On load, the window takes its title from
' DatabaseModule.Caption, which is first copied from DatabaseModule.DataSource. It then centres
' itself, loads results and styles the grid. Escape reloads the results and F8 closes the window.
' Closing hands this instance to FormVariableDeclaration to clear the form's shared variables.
Imports ValsaVoBL.Utilities
Imports Support
Partial Public Class frmSearchData
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents DataLabel As System.Windows.Forms.Label
    Friend WithEvents SearchBox As System.Windows.Forms.TextBox
    Friend WithEvents SearchLabel As System.Windows.Forms.Label
    Friend WithEvents DataGrid As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents RecordCountLabel As System.Windows.Forms.Label
    Friend WithEvents Toolbar As DevComponents.DotNetBar.Metro.MetroToolbar
    Friend WithEvents RefreshItem As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CloseItem As DevComponents.DotNetBar.ButtonItem

    ''' <summary>
    ''' Runs on every close, including the F8 path below, and passes this instance to both
    ''' FormVariableDeclaration cleanup calls.
    ''' </summary>
    Private Sub HandleFormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormVariableDeclaration.DestroyFormRefVariable(Me)
        FormVariableDeclaration.DestroySearchDataFormVariables(Me)
    End Sub

    ''' <summary>
    ''' Escape makes the same LoadSearchResults(False) call as the Load handler instead of closing
    ''' the window.
    ''' </summary>
    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                LoadSearchResults(False)
            Case Keys.F8
                Me.Close()
        End Select
    End Sub

    Private Sub HandleLoad2(sender As Object, e As EventArgs) Handles Me.Load
        DataLabel.Font = New Font("SEARCH_FONT", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        SearchBox.Text = ""
        ' Caption is overwritten from DataSource on every load. A value that matches no case keeps
        ' the designer's title and size.
        DatabaseModule.Caption = DatabaseModule.DataSource
        Select Case DatabaseModule.Caption
            Case "SEARCH_TYPE_1", "SEARCH_TYPE_2"
                Me.Text = "SEARCH_CAPTION_1"
                ' Converting a Point to a Size gives width 600 and height 450, and every branch
                ' uses the same size.
                Me.Size = CType(New Point(600, 450), Size)
            Case "SEARCH_TYPE_3"
                Me.Text = "SEARCH_CAPTION_2"
                Me.Size = CType(New Point(600, 450), Size)
            Case "SEARCH_TYPE_4"
                Me.Text = "SEARCH_CAPTION_3"
                Me.Size = CType(New Point(600, 450), Size)
            Case "SEARCH_TYPE_5"
                Me.Text = "SEARCH_CAPTION_4"
                Me.Size = CType(New Point(600, 450), Size)
            Case "SEARCH_TYPE_6"
                Me.Text = "SEARCH_CAPTION_5"
                Me.Size = CType(New Point(600, 450), Size)
        End Select
        Me.CenterToScreen()
        ' Results load before ConfigureGrid runs, so its AutoResizeRows call sizes rows that
        ' already exist.
        LoadSearchResults(False)
        ConfigureGrid()
    End Sub

    Private Sub ConfigureGrid()
        With DataGrid
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeRows = False
            .ReadOnly = True
            .AllowUserToOrderColumns = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
            .Font = New Font("SEARCH_FONT", 9.0F)
            ' AllCells sizes each column to its widest cell, header included.
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            .AutoResizeRows()
            .RowHeadersDefaultCellStyle.BackColor = Color.Navy
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
            With .DefaultCellStyle
                .BackColor = Color.White
                .ForeColor = Color.Black
                ' The cell font is built from the 9-point grid font set above, so that font
                ' assignment must come first.
                .Font = New Font(DataGrid.Font, FontStyle.Underline)
            End With
        End With

    End Sub

End Class
