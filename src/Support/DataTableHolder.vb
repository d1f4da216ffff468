Namespace Global.Support
Friend NotInheritable Class DataTableHolder
    ''' <summary>
    ''' No table: a form assigns it to let go of the table it has read.
    ''' </summary>
    Friend Shared ReadOnly Value As DataTable = Nothing
End Class
End Namespace
