' The program's table of numbers is not part of this source. By the project's rule it is not
' decoded and no literal is put in its place: every entry reads as 0.
Namespace Global.Support
    Friend Module ResourceReader
        Function ReadInt32(ByVal index As Integer) As Integer
            Return 0
        End Function

        Function ReadSingle(ByVal index As Integer) As Single
            Return 0
        End Function

        Function ReadDouble(ByVal index As Integer) As Double
            Return 0
        End Function
    End Module
End Namespace
