''' <summary>
''' The numbers that the windows compare with.
''' </summary>
Friend NotInheritable Class frmConstants
    ''' <summary>
    ''' Zero, as a length or count that means nothing was given.
    ''' </summary>
    Friend Const zeroNum As Integer = 0
End Class
