Namespace Global.Support
Friend NotInheritable Class WholeNumberRounder
    ''' <summary>
    ''' The number rounded to the nearest whole number; halves go to the even one (Math.Round).
    ''' </summary>
    Friend Shared Function Execute(ByVal value As Double) As Double
        Return Math.Round(value)
    End Function
End Class
End Namespace
