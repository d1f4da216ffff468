Namespace Global.Support
Friend NotInheritable Class FocusedRowAppearanceGetter
    ''' <summary>
    ''' The appearance of the focused row.
    ''' </summary>
    Friend Shared Function Invoke(ByVal appearances As DevExpress.XtraGrid.Views.Grid.GridViewAppearances) As DevExpress.Utils.AppearanceObject
        Return appearances.FocusedRow
    End Function
End Class
End Namespace
