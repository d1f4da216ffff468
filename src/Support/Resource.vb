Namespace Global.BelriRia.Config
''' <summary>
''' The table and field names of the customer groups that the customer window reloads its group
''' list from. The program's files hold no value for them, so each is empty.
''' </summary>
Friend NotInheritable Class Resource
    Friend Shared ReadOnly UsingCustomerList As String = String.Empty
    Friend Shared ReadOnly GroupRegion As String = String.Empty
    Friend Shared ReadOnly FieldRegion As String = String.Empty
    Friend Shared ReadOnly FieldID As String = String.Empty
End Class
End Namespace
