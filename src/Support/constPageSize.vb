Namespace Global.Support
    ''' <summary>
    ''' The page sizes that the invoice window's paper box lists, in the order of its items: a
    ''' report's page setup matches the box's selected index against them.
    ''' </summary>
    Friend Enum constPageSize
        A4General = 0
        A5Size = 1
        POSSize = 2
    End Enum
End Namespace
