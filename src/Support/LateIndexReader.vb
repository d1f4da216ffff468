Namespace Global.Support
Friend NotInheritable Class LateIndexReader
    ''' <summary>
    ''' Reads instance(arguments) late bound, as indexing an Object does.
    ''' </summary>
    Friend Shared Function Invoke(ByVal instance As Object, ByVal arguments As Object(), ByVal argumentNames As String()) As Object
        Return Microsoft.VisualBasic.CompilerServices.NewLateBinding.LateIndexGet(instance, arguments, argumentNames)
    End Function
End Class
End Namespace
