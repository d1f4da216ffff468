Namespace Global.Support
Friend NotInheritable Class PrintLinkComponentSetter
    ''' <summary>
    ''' Sets the control that the print link prints.
    ''' </summary>
    Friend Shared Sub Invoke(ByVal link As DevExpress.XtraPrinting.PrintableComponentLink, ByVal component As System.ComponentModel.IComponent)
        link.Component = component
    End Sub
End Class
End Namespace
