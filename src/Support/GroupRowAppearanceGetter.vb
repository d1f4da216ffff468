Namespace Global.Support
Friend NotInheritable Class GroupRowAppearanceGetter
    ''' <summary>
    ''' The appearance of the group rows.
    ''' </summary>
    Friend Shared Function Invoke(ByVal appearances As DevExpress.XtraGrid.Views.Grid.GridViewAppearances) As DevExpress.Utils.AppearanceObject
        Return appearances.GroupRow
    End Function
End Class
End Namespace
