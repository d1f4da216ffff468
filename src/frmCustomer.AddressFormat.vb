' Builds one display string from a street line, city, state and zip, picking separators from a
' corporate flag and a separator mode. Corporate addresses skip missing city or state parts, while
' non-corporate ones always join all four parts with single spaces.
Imports System.Data.SqlClient

Partial Public Class frmCustomer
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Frml is compared only with enmAddSeparatorType.WithComma, so any other value takes the
    ''' line-break layout.
    ''' </summary>
    Private Function FormatContactLine(IsCorp As Boolean, Frml As Integer, MainAddr As String, City As String, Stat As String, Zip As String) As String
        ' Gives a defined result before the branches below. Each branch then overwrites it.
        FormatContactLine = String.Empty
        Dim CorpAddr() As String
        If IsCorp = True Then
            If Frml = enmAddSeparatorType.WithComma Then
                ' VB compares Nothing with "" as equal, so a Nothing city or state counts as empty
                ' here. For example, "12 Main St", "Springfield", "IL", "62701" gives "12 Main St,
                ' Springfield, IL 62701".
                If City <> "" And Stat <> "" Then
                    ReDim CorpAddr(6)
                    CorpAddr(0) = MainAddr
                    CorpAddr(1) = ", "
                    CorpAddr(2) = City
                    CorpAddr(3) = ", "
                    CorpAddr(4) = Stat
                    CorpAddr(5) = " "
                    CorpAddr(6) = Zip
                    FormatContactLine = Join(CorpAddr, "")
                Else
                    ' With only a city, the comma sits before the city and a single space before
                    ' the zip: "12 Main St, Springfield 62701".
                    If City <> "" And Stat = "" Then
                        ReDim CorpAddr(4)
                        CorpAddr(0) = MainAddr
                        CorpAddr(1) = ", "
                        CorpAddr(2) = City
                        CorpAddr(3) = " "
                        CorpAddr(4) = Zip
                        FormatContactLine = Join(CorpAddr, "")
                    Else
                        If City = "" And Stat <> "" Then
                            ReDim CorpAddr(4)
                            CorpAddr(0) = MainAddr
                            CorpAddr(1) = ", "
                            CorpAddr(2) = Stat
                            CorpAddr(3) = " "
                            CorpAddr(4) = Zip
                            FormatContactLine = Join(CorpAddr, "")
                        Else
                            ' With both city and state empty, the zip is dropped and only the
                            ' street line is returned.
                            FormatContactLine = MainAddr
                        End If
                    End If
                End If
            Else
                ' In the line-break layout, the city, state and zip go on a second line: "12 Main
                ' St" + vbNewLine + "Springfield IL 62701".
                If City <> "" And Stat <> "" Then
                    ReDim CorpAddr(6)
                    CorpAddr(0) = MainAddr
                    CorpAddr(1) = vbNewLine
                    CorpAddr(2) = City
                    CorpAddr(3) = " "
                    CorpAddr(4) = Stat
                    CorpAddr(5) = " "
                    CorpAddr(6) = Zip
                    FormatContactLine = Join(CorpAddr, "")
                Else
                    If City <> "" And Stat = "" Then
                        ReDim CorpAddr(4)
                        CorpAddr(0) = MainAddr
                        CorpAddr(1) = vbNewLine
                        CorpAddr(2) = City
                        CorpAddr(3) = " "
                        CorpAddr(4) = Zip
                        FormatContactLine = Join(CorpAddr, "")
                    Else
                        ' With a state but no city, this branch uses a space instead of vbNewLine,
                        ' so the result stays on one line: "12 Main St IL 62701".
                        If City = "" And Stat <> "" Then
                            ReDim CorpAddr(4)
                            CorpAddr(0) = MainAddr
                            CorpAddr(1) = " "
                            CorpAddr(2) = Stat
                            CorpAddr(3) = " "
                            CorpAddr(4) = Zip
                            FormatContactLine = Join(CorpAddr, "")
                        Else
                            ' The zip is dropped here too when both city and state are empty.
                            FormatContactLine = MainAddr
                        End If
                    End If
                End If
            End If
        Else
            ' Empty parts are not skipped here. An empty city gives "12 Main St  IL 62701", with a
            ' double space.
            ReDim CorpAddr(6)
            CorpAddr(0) = MainAddr
            CorpAddr(1) = " "
            CorpAddr(2) = City
            CorpAddr(3) = " "
            CorpAddr(4) = Stat
            CorpAddr(5) = " "
            CorpAddr(6) = Zip
            FormatContactLine = Join(CorpAddr, "")
        End If
    End Function

End Class
