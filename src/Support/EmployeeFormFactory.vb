Namespace Global.Support
Friend NotInheritable Class EmployeeFormFactory
    ''' <summary>
    ''' A new employee window (the list that a pick is made from).
    ''' </summary>
    Friend Shared Function Apply() As Global.BelriRia.frmEmployee
        Return New Global.BelriRia.frmEmployee()
    End Function
End Class
End Namespace
