Namespace Global.Support
Friend NotInheritable Class DataSetFiller
    ''' <summary>
    ''' Fills the data set through the adapter: the number of rows read.
    ''' </summary>
    Friend Shared Function Invoke(ByVal adapter As System.Data.OleDb.OleDbDataAdapter, ByVal data As DataSet) As Integer
        Return adapter.Fill(data)
    End Function
End Class
End Namespace
