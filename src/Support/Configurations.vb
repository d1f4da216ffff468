Namespace Global.Support
Friend NotInheritable Class Configurations
    ''' <summary>
    ''' The sound file that a window plays when Enter moves on from a box. No sound file is part of
    ''' this source, so it is empty.
    ''' </summary>
    Friend Shared KeyEnter As String = String.Empty

    ''' <summary>
    ''' The paper configuration of the receipts: PrintBy is the user they name as printing them,
    ''' Nothing until the program sets one.
    ''' </summary>
    Friend NotInheritable Class Paper
        Friend Shared PrintBy As String
    End Class
End Class
End Namespace
