Namespace Global.Support
''' <summary>
''' The kinds of row in the invoice list by batch: GroupHead is the head row of a batch group.
''' </summary>
Friend Enum enumBatchType
    GroupHead
End Enum
End Namespace
