Namespace Global.Support
Friend NotInheritable Class EvenRowAppearanceGetter
    ''' <summary>
    ''' The appearance of the even rows.
    ''' </summary>
    Friend Shared Function Invoke(ByVal appearances As DevExpress.XtraGrid.Views.Grid.GridViewAppearances) As DevExpress.Utils.AppearanceObject
        Return appearances.EvenRow
    End Function
End Class
End Namespace
