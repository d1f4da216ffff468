Namespace Global.Support
''' <summary>
''' The employee list that the employee period window (frmCalendarEmployee) offers. The employee
''' table's names are hidden strings everywhere in this source; these are taken from the employee
''' window's own names: its table and key (Employees, EmployeeID) and its first and last name boxes.
''' </summary>
Friend Module EmployeeNames
    Friend Const GLBEmCode As String = "EmployeeID"
    Friend Const GLBEmFirstname As String = "EmployeeFirstName"
    Friend Const GLBEmLastname As String = "EmployeeLastName"

    ''' <summary>The placeholder row's text, shown before an employee is chosen.</summary>
    Friend Const GLBPXToSelect As String = "(select)"

    ''' <summary>
    ''' Each employee's code and one column, named the two name fields joined by a space, holding
    ''' the first and last name joined by a space.
    ''' </summary>
    Friend Const SQLSelect_leWorkEmployee As String =
        "SELECT " & GLBEmCode & ", " & GLBEmFirstname & " || ' ' || " & GLBEmLastname &
        " AS """ & GLBEmFirstname & " " & GLBEmLastname & """ FROM Employees ORDER BY " &
        GLBEmFirstname & ", " & GLBEmLastname

    ''' <summary>The date without its time of day.</summary>
    Friend Function FormatDateTimeShort(ByVal value As Date) As Date
        Return value.Date
    End Function
End Module
End Namespace
