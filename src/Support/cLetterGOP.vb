''' <summary>
''' The invoice letter's print settings.
''' </summary>
Friend NotInheritable Class cLetterGOP
    ''' <summary>
    ''' The specification that an item's line prints.
    ''' </summary>
    Friend Enum ItemSpecColumn
        PunchingDimentions
    End Enum
End Class
