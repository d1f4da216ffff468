Namespace Global.Support
Friend NotInheritable Class RowAppearanceGetter
    ''' <summary>
    ''' The appearance of the rows.
    ''' </summary>
    Friend Shared Function Invoke(ByVal appearances As DevExpress.XtraGrid.Views.Grid.GridViewAppearances) As DevExpress.Utils.AppearanceObject
        Return appearances.Row
    End Function
End Class
End Namespace
