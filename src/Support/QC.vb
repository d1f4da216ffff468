Namespace Global.Support
''' <summary>
''' The table scripts that the main window runs when it brings an older database up to date. The
''' invoice bill tables hold the fields that the invoice bill windows show.
''' </summary>
Friend Module QC
    Friend Const InvBillScript As String =
        "CREATE TABLE InvBill (Id INTEGER PRIMARY KEY, Num INTEGER, NumberBill VARCHAR(50), " &
        "BillDate DATETIME, AmountTotal DOUBLE, [Currency] VARCHAR(10))"

    Friend Const InvBillDetailscript As String =
        "CREATE TABLE InvBillDetail (Id INTEGER PRIMARY KEY, NumberBill VARCHAR(50), itemcd VARCHAR(50), " &
        "description VARCHAR(255), billdate DATETIME, duedate DATETIME, paiddate DATETIME, ispaid BIT, " &
        "billamt DOUBLE, paidamt DOUBLE, balamt DOUBLE, selected BIT)"

    ''' <summary>
    ''' A query that returns no rows but all the columns of table {0}.
    ''' </summary>
    Friend Const CheckFieldExist As String = "SELECT * FROM {0} WHERE 1 = 0"

    ''' <summary>
    ''' The script with {0}, {1} ... replaced by the values in order.
    ''' </summary>
    Friend Function RunSQLScript(ByVal script As String, ByVal ParamArray values As Object()) As String
        Return String.Format(script, values)
    End Function
End Module
End Namespace
