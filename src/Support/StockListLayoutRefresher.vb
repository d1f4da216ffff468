Namespace Global.Support
Friend NotInheritable Class StockListLayoutRefresher
    ''' <summary>
    ''' Lays out the window again after its grid got new data and columns, as
    ''' WindowLayoutRefresher does at the same point of the received list.
    ''' </summary>
    Friend Shared Sub Run(ByVal window As Form)
        WindowLayoutRefresher.Invoke(window)
    End Sub
End Class
End Namespace
