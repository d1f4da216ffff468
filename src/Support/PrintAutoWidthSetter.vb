Namespace Global.Support
Friend NotInheritable Class PrintAutoWidthSetter
    ''' <summary>
    ''' Sets whether the printed columns are fitted to the page width.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal options As DevExpress.XtraGrid.Views.Grid.GridOptionsPrint, ByVal value As Boolean)
        options.AutoWidth = value
    End Sub
End Class
End Namespace
