''' <summary>
''' The grid helper that the list windows create; they call none of its members.
''' </summary>
Public Class clsDataGrid
End Class
