Namespace Global.Support
''' <summary>
''' Apply, Call, Convert, ConvertUnit, ConvertUnits, Execute, Run, Scale and ToReportUnits all
''' forward to Invoke, so each gives the same inch value.
''' </summary>
Friend NotInheritable Class InstanceHolder108
    ''' <summary>
    ''' Centimetres in the report's unit, inches.
    ''' </summary>
    Friend Shared Function Invoke(ByVal cm As Single) As Single
        ' Converting centimetres to inches divides by 2.54, so 2.54 cm gives 1.0 and 5 cm gives
        ' about 1.97. Single precision can leave a small rounding error in the result.
        Return DataDynamics.ActiveReports.ActiveReport.CmToInch(cm)
    End Function

    Friend Shared Function Apply(ByVal cm As Single) As Single
        Return Invoke(cm)
    End Function

    Friend Shared Function [Call](ByVal cm As Single) As Single
        Return Invoke(cm)
    End Function

    Friend Shared Function Convert(ByVal cm As Single) As Single
        Return Invoke(cm)
    End Function

    Friend Shared Function ConvertUnit(ByVal cm As Single) As Single
        Return Invoke(cm)
    End Function

    Friend Shared Function ConvertUnits(ByVal cm As Single) As Single
        Return Invoke(cm)
    End Function

    Friend Shared Function Execute(ByVal cm As Single) As Single
        Return Invoke(cm)
    End Function

    Friend Shared Function Run(ByVal cm As Single) As Single
        Return Invoke(cm)
    End Function

    Friend Shared Function Scale(ByVal cm As Single) As Single
        Return Invoke(cm)
    End Function

    Friend Shared Function ToReportUnits(ByVal cm As Single) As Single
        Return Invoke(cm)
    End Function
End Class
End Namespace
