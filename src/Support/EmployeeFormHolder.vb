Imports BelriRia
Namespace Global.Support
Friend NotInheritable Class EmployeeFormHolder
    ''' <summary>
    ''' The employee window that the start screen keeps; Nothing until set.
    ''' </summary>
    Friend Shared Value As BelriRia.frmEmployee
End Class
End Namespace
