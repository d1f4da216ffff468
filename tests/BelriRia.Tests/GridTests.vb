Imports System.IO
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Support

''' <summary>
''' clsDataBase binding the rows a data reader reads to a grid, with the database in a file of its own.
''' </summary>
Public Class GridTests
    Implements IDisposable

    Private ReadOnly _path As String = Path.GetTempFileName()

    Public Sub New()
        DatabaseModule.OpenConnection(_path)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        DatabaseModule.Connection.Close()
        File.Delete(_path)
    End Sub

    <Fact>
    Public Sub DataReaderBoundShowsTheSelectedRowsInTheGrid()
        Dim db As New clsDataBase()
        db.DoSQL("CREATE TABLE Customer (CustomerID INTEGER, CustomerName TEXT)")
        db.DoSQL("INSERT INTO Customer VALUES (1, 'Anna')")
        db.DoSQL("INSERT INTO Customer VALUES (2, 'Bert')")
        db.DoSQL("INSERT INTO Customer VALUES (3, 'Cleo')")
        Dim grid As New GridControl()

        Assert.Equal(2L, db.DataReaderBound("SELECT * FROM Customer WHERE CustomerID > 1 ORDER BY CustomerID", "Customer", grid))

        Dim view = DirectCast(grid.MainView, GridView)
        Assert.Equal(2, view.RowCount)
        Assert.Equal("Cleo", view.GetRowCellValue(1, "CustomerName"))
    End Sub
End Class
