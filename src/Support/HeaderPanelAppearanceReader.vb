Namespace Global.Support
Friend NotInheritable Class HeaderPanelAppearanceReader
    ''' <summary>
    ''' The appearance of the column headers.
    ''' </summary>
    Friend Shared Function Invoke(ByVal appearances As DevExpress.XtraGrid.Views.Grid.GridViewAppearances) As DevExpress.Utils.AppearanceObject
        Return appearances.HeaderPanel
    End Function
End Class
End Namespace
