''' <summary>
''' Lays texts out for the report fields: cut or broken into lines so that they fit a field's
''' width. Widths are in inches, the report unit; font sizes are in points.
''' </summary>
Friend NotInheritable Class CommonUI
    ''' <summary>
    ''' The two texts on two lines, each cut to what fits the width in the given font.
    ''' </summary>
    Friend Shared Function GetDoubleLineString(ByVal fontName As String, ByVal fontSize As Single, ByVal width As Single, ByVal firstLine As String, ByVal secondLine As String) As String
        Using f As New Font(fontName, fontSize, GraphicsUnit.Point)
            Return CutToWidth(firstLine, f, width) & vbCrLf & CutToWidth(secondLine, f, width)
        End Using
    End Function

    ''' <summary>
    ''' The text broken into lines that fit the width in the given font. The first line holds at
    ''' most firstLineChars characters and each further line at most lineChars. Lines break at a
    ''' space, unless breakWords is set or a word is longer than the line.
    ''' </summary>
    Friend Shared Function TextChunks(ByVal fontName As String, ByVal fontSize As Single, ByVal width As Single, ByVal text As String, ByVal firstLineChars As Integer, ByVal lineChars As Integer, ByVal breakWords As Boolean) As String
        Dim lines As New List(Of String)
        Dim rest As String = If(text, "").Trim()
        Using f As New Font(fontName, fontSize, GraphicsUnit.Point)
            Do While rest <> ""
                Dim count As Integer = FitCount(rest, f, width, If(lines.Count = 0, firstLineChars, lineChars))
                If count < rest.Length AndAlso Not breakWords Then
                    Dim space As Integer = rest.LastIndexOf(" "c, count)
                    If space > 0 Then count = space
                End If
                lines.Add(rest.Substring(0, count).TrimEnd())
                rest = rest.Substring(count).TrimStart()
            Loop
        End Using
        Return String.Join(vbCrLf, lines)
    End Function

    Private Shared Function CutToWidth(ByVal text As String, ByVal f As Font, ByVal width As Single) As String
        If String.IsNullOrEmpty(text) Then Return ""
        Return text.Substring(0, FitCount(text, f, width, text.Length))
    End Function

    ''' <summary>
    ''' How many characters from the start of the text fit the width, at most maxChars and at
    ''' least one.
    ''' </summary>
    Private Shared Function FitCount(ByVal text As String, ByVal f As Font, ByVal width As Single, ByVal maxChars As Integer) As Integer
        Dim count As Integer = Math.Max(1, Math.Min(text.Length, maxChars))
        Using bmp As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(bmp)
            ' Measured in pixels, then turned into inches by the surface's resolution.
            Do While count > 1 AndAlso g.MeasureString(text.Substring(0, count), f).Width / g.DpiX > width
                count -= 1
            Loop
        End Using
        Return count
    End Function

    ''' <summary>
    ''' The amount spelled out in words (AmountToTextConverter.Invoke) in the program's character set.
    ''' </summary>
    Friend Shared Function AmountInWords(ByVal amount As Object) As String
        Return Support.StringDateHelpers.ConvertCharacterSet(Support.AmountToTextConverter.Invoke(CDbl(amount)))
    End Function
End Class
