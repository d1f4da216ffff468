Namespace Global.Support
Friend NotInheritable Class DiscountRule
    ''' <summary>
    ''' Sets the control's BackColor.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal control As Control, ByVal color As Color)
        control.BackColor = color
    End Sub

    Friend Shared Sub Apply(ByVal control As Control, ByVal color As Color)
        Invoke(control, color)
    End Sub

    Friend Shared Sub Attach(ByVal control As Control, ByVal color As Color)
        Invoke(control, color)
    End Sub
End Class
End Namespace
