Namespace Global.Support
Friend NotInheritable Class FooterAppearanceGetter
    ''' <summary>
    ''' The appearance of the footer.
    ''' </summary>
    Friend Shared Function Invoke(ByVal appearances As DevExpress.XtraGrid.Views.Grid.GridViewAppearances) As DevExpress.Utils.AppearanceObject
        Return appearances.FooterPanel
    End Function
End Class
End Namespace
