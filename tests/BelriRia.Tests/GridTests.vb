Imports System.IO
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Support

''' <summary>
''' clsDataBase binding the rows a data reader reads to a grid, on a copy of the shipped database.
''' </summary>
Public Class GridTests
    Implements IDisposable

    ''' <summary>
    ''' Each test class instance works on its own copy of the shipped database, which Dispose
    ''' deletes.
    ''' </summary>
    Private ReadOnly _path As String = WindowActions.DatabaseCopy()

    Public Sub New()
        DatabaseModule.OpenConnection(_path)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The connection is closed first so the copy is no longer in use when it is deleted.
        DatabaseModule.Connection.Close()
        File.Delete(_path)
    End Sub

    <Fact>
    Public Sub DataReaderBoundShowsTheSelectedRowsInTheGrid()
        Dim db As New clsDataBase()
        db.DoSQL("INSERT INTO Customer (customerid, Name) VALUES (1, 'Anna')")
        db.DoSQL("INSERT INTO Customer (customerid, Name) VALUES (2, 'Bert')")
        db.DoSQL("INSERT INTO Customer (customerid, Name) VALUES (3, 'Cleo')")
        Dim grid As New GridControl()

        ' The WHERE clause leaves Bert and Cleo, so the returned count is 2 as a Long.
        Assert.Equal(2L, db.DataReaderBound("SELECT * FROM Customer WHERE customerid > 1 ORDER BY customerid", "Customer", grid))

        Dim view = DirectCast(grid.MainView, GridView)
        Assert.Equal(2, view.RowCount)
        ' The rows keep the ORDER BY order, so Bert is at index 0 and Cleo at index 1.
        Assert.Equal("Cleo", view.GetRowCellValue(1, "Name"))
    End Sub
End Class
