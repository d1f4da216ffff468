''' <summary>
''' File helpers that the windows share.
''' </summary>
Friend NotInheritable Class Common
    ''' <summary>
    ''' The bill type (the invoice window's bill type box value) of an export invoice from an
    ''' export-oriented unit.
    ''' </summary>
    Friend Const Exportinvoice_EOU As Integer = 2

    ''' <summary>
    ''' True when a file is at the path.
    ''' </summary>
    Friend Shared Function IsFileExist(ByVal path As String) As Boolean
        Return IO.File.Exists(path)
    End Function

    ''' <summary>
    ''' The value as text; Nothing and database nulls give an empty string.
    ''' </summary>
    Friend Shared Function ObjectToString(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return value.ToString()
    End Function
    ''' The font whose family the windows' titles are drawn in.
    ''' </summary>
    Friend Shared ReadOnly FontNormal As Font = SystemFonts.DefaultFont

    ''' <summary>
    ''' The program's list of open windows.
    ''' </summary>
    Friend NotInheritable Class DrtDataBaseInfo
        Friend Shared ReadOnly OpenWindows As New List(Of Form)

        ''' <summary>
        ''' A window that closes leaves the list, so the list holds no reference to it.
        ''' </summary>
        Friend Shared Sub checkform_inslist(ByVal window As Form)
            OpenWindows.Remove(window)
        End Sub
    End Class

    ''' <summary>
    ''' The groups of companies that the program prints for; a layout or tax rule is chosen by group.
    ''' </summary>
    Friend Enum EnumGroupOfComapny
        Warlock
        Gucci
        Vesace
        Bally
        Torlenex
        Lannono
        Gemini
        Teltalor
        Callevan
        OPG
    End Enum

    ''' <summary>
    ''' The operations whose amounts are rounded by a rule of their own.
    ''' </summary>
    Friend Enum cOprTypeEnum
        InvoiceAmount
    End Enum

    ''' <summary>
    ''' The company the program prints for: its group and its company kind (0 or 1).
    ''' </summary>
    Friend NotInheritable Class CompanyClass
        Friend GroupEnumCompany As EnumGroupOfComapny
        Friend Company As Integer
    End Class

    Friend Shared ReadOnly gObjClass As New CompanyClass()

    ''' <summary>
    ''' The value as a Decimal; Nothing, database nulls and empty text give 0.
    ''' </summary>
    Private Shared Function ToDecimal(ByVal value As Object) As Decimal
        If value Is Nothing OrElse IsDBNull(value) OrElse ObjectToString(value) = "" Then Return 0D
        Return CDec(value)
    End Function

    ''' <summary>
    ''' An amount as text with two decimals.
    ''' </summary>
    Friend Shared Function DecimalToString(ByVal value As Object) As String
        Return Format(ToDecimal(value), "0.00")
    End Function

    ''' <summary>
    ''' A rate as text with two decimals.
    ''' </summary>
    Friend Shared Function DecimalToRateString(ByVal value As Object) As String
        Return DecimalToString(value)
    End Function

    ''' <summary>
    ''' A quantity as text, with up to three decimals and none when it is whole.
    ''' </summary>
    Friend Shared Function DecimalToQtyString(ByVal value As Object) As String
        Return Format(ToDecimal(value), "0.###")
    End Function

    ''' <summary>
    ''' A date as text in the short date form of the current culture; an empty value gives "".
    ''' </summary>
    Friend Shared Function DateTimetoString(ByVal value As Object) As String
        If ObjectToString(value) = "" Then Return ""
        Return CDate(value).ToShortDateString()
    End Function

    ''' <summary>
    ''' The amount rounded by the rule of the operation: an invoice amount to two decimals, halves
    ''' away from zero.
    ''' </summary>
    Friend Shared Function RoundOffDecimalNumbers(ByVal value As Object, ByVal operation As cOprTypeEnum) As Decimal
        Return Math.Round(ToDecimal(value), 2, MidpointRounding.AwayFromZero)
    End Function

    ''' <summary>
    ''' A measure (font size, width) as a number read in the culture of the program's resources.
    ''' </summary>
    Friend Shared Function CommonConvertByResource(ByVal value As Object) As Single
        Return Convert.ToSingle(value, Globalization.CultureInfo.CurrentUICulture)
    End Function
End Class
