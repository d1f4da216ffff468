Namespace Global.Support
''' <summary>
''' Gives the GridOptionsPrint that PrintAutoWidthSetter takes to choose whether printed columns fit
''' the page width.
''' </summary>
Friend NotInheritable Class PrintOptionsReader
    ''' <summary>
    ''' The view's print options.
    ''' </summary>
    Friend Shared Function Invoke(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView) As DevExpress.XtraGrid.Views.Grid.GridOptionsPrint
        Return view.OptionsPrint
    End Function
End Class
End Namespace
