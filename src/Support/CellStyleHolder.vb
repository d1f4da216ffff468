' Holds one shared DataGridViewCellStyle, which stays Nothing until some code assigns it.
Imports BelriRia
Namespace Global.Support
Friend NotInheritable Class CellStyleHolder
    Friend Shared CellStyle As DataGridViewCellStyle
End Class
End Namespace
