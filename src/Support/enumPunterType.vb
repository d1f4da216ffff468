Namespace Global.Support
    ''' <summary>
    ''' The printer types that the invoice window's paper box lists, in the order of its items: a
    ''' report's page setup matches the box's selected index against them.
    ''' </summary>
    Friend Enum enumPunterType
        Horizontal = 0
        Fiscal = 1
        IMPRESIONFISCAL = 2
    End Enum
End Namespace
