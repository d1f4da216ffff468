Namespace Global.Support
Friend NotInheritable Class LateBoundOrOperator
    ''' <summary>
    ''' Visual Basic's Or on two values: either check holds.
    ''' </summary>
    Friend Shared Function Invoke(ByVal left As Object, ByVal right As Object) As Object
        Return Microsoft.VisualBasic.CompilerServices.Operators.OrObject(left, right)
    End Function
End Class
End Namespace
