' Keeps one grid view in a shared field for code across the program.
Imports BelriRia
Namespace Global.Support
Friend NotInheritable Class SharedGridViewHolder
    ''' <summary>
    ''' Nothing until assigned; every reader sees the same view.
    ''' </summary>
    Friend Shared Grid As DevExpress.XtraGrid.Views.Grid.GridView
End Class
End Namespace
