''' <summary>
''' The program-wide names that the user window reads: the signed-in user's rights, the account
''' mode, the message box title, and the grid helpers it uses.
''' </summary>
Module modSecurity
    ''' <summary>
    ''' The action name under which a window's rights allow viewing and printing its list.
    ''' </summary>
    Friend Const VIEW_METHOD As String = "View"
    ''' <summary>
    ''' The font character set (GDI) for Arabic text.
    ''' </summary>
    Friend Const ARABIC_CHARSET As Integer = 178
    ''' <summary>
    ''' True when the program keeps only a cash account; it keeps the others here.
    ''' </summary>
    Friend USING_ONLY_CASH_ACCOUNT As Boolean = False
    ''' <summary>
    ''' The caption of the program's message boxes.
    ''' </summary>
    Friend gMsgTitle As String = My.Application.Info.Title

    ''' <summary>
    ''' True when the signed-in user may run the action on the named window (its callers pass the
    ''' window's Name and VIEW_METHOD, or a toolbar item's Name through EditToolBar). No rights
    ''' are kept anywhere in this source, so every action is allowed: no table or query names a
    ''' right per window and action (the user table's plain reads, frmUser's tblUser LoginName and
    ''' UserName, and its hidden save hold only a name, password, full name, active and admin
    ''' flag; its "Privilege Settings" item has no handler), and the session knows no user: the
    ''' sign-in window (frmLogin, a stand-in) sets no RecordStore.Flags.UserId and holds no
    ''' Credential. The answer would come from the signed-in user's row for this window and action
    ''' in the table that such a privilege window keeps (see modMain.UserRights).
    ''' </summary>
    Friend Function SecurityActionAllowed(ByVal formName As String, ByVal action As String) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' The grid's current row, or Nothing when it has none.
    ''' </summary>
    Friend Function GetCurrentRow(ByVal grid As DataGridView) As DataGridViewRow
        Return grid.CurrentRow
    End Function

    ''' <summary>
    ''' The value of the named column in the row.
    ''' </summary>
    Friend Function GU(ByVal columnName As String, ByVal row As DataGridViewRow) As Object
        Return row.Cells(columnName).Value
    End Function

    ''' <summary>
    ''' Enables each toolbar button of the window as the signed-in user's rights allow the action
    ''' that the button names.
    ''' </summary>
    Friend Sub EditToolBar(ByVal window As Form)
        For Each bar As DevComponents.DotNetBar.Metro.MetroToolbar In window.Controls.OfType(Of DevComponents.DotNetBar.Metro.MetroToolbar)()
            For Each item As DevComponents.DotNetBar.BaseItem In bar.Items
                item.Enabled = SecurityActionAllowed(window.Name, item.Name)
            Next
        Next
    End Sub
End Module
