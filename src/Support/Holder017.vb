Namespace Global.Support
''' <summary>
''' Sets vertical text alignment on any report control that has a VerticalAlignment property, under
''' five names that all do the same thing.
''' </summary>
Friend NotInheritable Class Holder017
    ''' <summary>
    ''' Sets the report control's vertical text alignment.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Object, ByVal alignment As DataDynamics.ActiveReports.VerticalTextAlignment)
        ' The control is typed Object, so this late-bound assignment is checked only at run time.
        ' A control without VerticalAlignment throws a missing-member error here.
        control.VerticalAlignment = alignment
    End Sub

    ''' <summary>
    ''' Apply, Execute, InvokeStatic and Run each forward unchanged to Invoke, so a change there
    ''' reaches all of them.
    ''' </summary>
    Friend Shared Sub Apply(ByVal control As Object, ByVal alignment As DataDynamics.ActiveReports.VerticalTextAlignment)
        Invoke(control, alignment)
    End Sub

    Friend Shared Sub Execute(ByVal control As Object, ByVal alignment As DataDynamics.ActiveReports.VerticalTextAlignment)
        Invoke(control, alignment)
    End Sub

    Friend Shared Sub InvokeStatic(ByVal control As Object, ByVal alignment As DataDynamics.ActiveReports.VerticalTextAlignment)
        Invoke(control, alignment)
    End Sub

    Friend Shared Sub Run(ByVal control As Object, ByVal alignment As DataDynamics.ActiveReports.VerticalTextAlignment)
        Invoke(control, alignment)
    End Sub
End Class
End Namespace
