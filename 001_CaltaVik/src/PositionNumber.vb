''' <summary>
''' Builds a reservation's position number from the parts its option rows name, joined by dashes.
''' </summary>
Public Class PositionNumber


    Public Function Generate(ByVal trag_UID As String,
                             ByVal catalog_Code As String,
                             ByVal center_IndividualCatalogCode As String,
                             ByVal prog_Code As String,
                             ByVal res_DateFrom As Date,
                             ByVal res_DateTo As Date,
                             ByVal catalog_UniId As Integer,
                             ByVal istPositionNumberOption As DataTable) As String

        ' Starts as Nothing, which the &= concatenations treat as an empty string.
        Dim PositionNumberString As String

        ' Select with an empty filter returns every option row, sorted ascending by
        ' posnumop_Number, so that column sets the order in which the parts appear.
        Dim drs() As DataRow = istPositionNumberOption.Select("", "posnumop_Number")
        Dim dr As DataRow
        For Each dr In drs

            ' A row whose posnumop_UniId matches none of the cases adds nothing to the number.
            Select Case dr("posnumop_UniId")
                Case CaltaVik.Enums.PositionNumberOptions.Organizer ' Trag_UID
                    PositionNumberString &= trag_UID & "-"

                Case CaltaVik.Enums.PositionNumberOptions.Catalog ' Catalog_Code
                    ' A nonzero catalog_UniId selects the catalog code; zero falls back to the
                    ' center's individual catalog code.
                    If Not catalog_UniId = 0 Then
                        PositionNumberString &= catalog_Code & "-"
                    Else
                        PositionNumberString &= center_IndividualCatalogCode & "-"
                    End If

                Case CaltaVik.Enums.PositionNumberOptions.Program ' Prog_Code
                    PositionNumberString &= prog_Code & "-"

                Case CaltaVik.Enums.PositionNumberOptions.ReservationDateFrom ' Res_DateFrom
                    ' Builds a yyMMdd stamp: the last two year digits, then month and day padded
                    ' to two digits, so year 2031, month 5, day 9 gives "310509".
                    PositionNumberString &= res_DateFrom.Year.ToString.Substring(2, 2) & CStr(IIf(res_DateFrom.Month.ToString.Length = 1, "0", "")) & res_DateFrom.Month.ToString & CStr(IIf(res_DateFrom.Day.ToString.Length = 1, "0", "")) & res_DateFrom.Day.ToString & "-"

                Case CaltaVik.Enums.PositionNumberOptions.ReservationDateTo ' Res_DateTo
                    ' The end trimming below removes the dash left by whichever part comes last.
                    PositionNumberString &= res_DateTo.Year.ToString.Substring(2, 2) & CStr(IIf(res_DateTo.Month.ToString.Length = 1, "0", "")) & res_DateTo.Month.ToString & CStr(IIf(res_DateTo.Day.ToString.Length = 1, "0", "")) & res_DateTo.Day.ToString & "-"

            End Select

        Next
        ' Collapses the dashes doubled where empty parts were appended, however many in a row.
        Do While PositionNumberString.Contains("--")
            PositionNumberString = PositionNumberString.Replace("--", "-")
        Loop
        ' After the collapsing loop, at most one leading dash can remain, left by an empty first
        ' part.
        If PositionNumberString.Substring(0, 1) = "-" Then
            PositionNumberString = PositionNumberString.Substring(1)
        End If
        If PositionNumberString.Substring(PositionNumberString.Length - 1) = "-" Then
            PositionNumberString = PositionNumberString.Substring(0, PositionNumberString.Length - 1)
        End If
        Return PositionNumberString

    End Function

End Class
