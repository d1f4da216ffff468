Namespace Global.Support
Friend NotInheritable Class Configurations
    ''' <summary>
    ''' The paper configuration of the receipts: PrintBy is the user they name as printing them,
    ''' Nothing until the program sets one.
    ''' </summary>
    Friend NotInheritable Class Paper
        Friend Shared PrintBy As String
    End Class
End Class
End Namespace
