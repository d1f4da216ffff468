Namespace Global.Support
Friend NotInheritable Class LogoImageHolder
    ''' <summary>
    ''' The logo picture; Nothing until one is set, so the pictures that take it stay empty.
    ''' </summary>
    Friend Shared LogoImage As Image
End Class
End Namespace
