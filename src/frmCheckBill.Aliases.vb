Imports Support

''' <summary>
''' The names under which the tender window reaches the program's own window routines.
''' </summary>
Partial Public Class frmCheckBill

    ''' <summary>Closes the window's tab in the main window, as the other windows do when they close.</summary>
    Private Sub RemoveOpenForm(ByVal window As Form)
        ExTabItem.Close(window)
    End Sub

    ''' <summary>Keeps the font the window sets up for itself while it loads.</summary>
    Private Sub SetFormFont(ByVal value As Font)
        WindowFontHolder.Invoke(value)
    End Sub
End Class
