Imports CaltaVik.Xml
Imports CaltaVik.Xml.Validator

''' <summary>
''' Covers PositionNumber, Properties, NuSQLConfig, XmlValidator and CalculateUptime, none of which
''' needs the database.
''' </summary>
Public Class LibraryTests

    ''' <summary>
    ''' Each part id gets its 1-based place as posnumop_Number. For example, Options(3, 4) gives (3,
    ''' 1) and (4, 2).
    ''' </summary>
    Private Shared Function Options(ParamArray parts As Integer()) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("posnumop_UniId", GetType(Integer))
        dt.Columns.Add("posnumop_Number", GetType(Integer))
        ' Rows are added in reverse so that only the sort by posnumop_Number gives the order.
        For i As Integer = parts.Length - 1 To 0 Step -1
            ' With parts (3, 4), the row (4, 2) is added before (3, 1).
            dt.Rows.Add(parts(i), i + 1)
        Next
        Return dt
    End Function

    <Fact>
    Public Sub PositionNumberFollowsOptionOrderAndDateFormat()
        Dim pn As New PositionNumber
        Dim all As DataTable = Options(Enums.PositionNumberOptions.Organizer, Enums.PositionNumberOptions.Catalog, Enums.PositionNumberOptions.Program,
                                       Enums.PositionNumberOptions.ReservationDateFrom, Enums.PositionNumberOptions.ReservationDateTo)
        ' The parts are joined with dashes in option order, and each date is written as two-digit
        ' year, month and day. Catalog id 7 picks "CAT", and "IND" is unused.
        Assert.Equal("TA1-CAT-PRG-240305-241112", pn.Generate("TA1", "CAT", "IND", "PRG", #3/5/2024#, #11/12/2024#, 7, all))
        ' catalog_UniId 0 takes the center's own catalog code.
        Assert.Equal("TA1-IND-PRG-240305-241112", pn.Generate("TA1", "CAT", "IND", "PRG", #3/5/2024#, #11/12/2024#, 0, all))
        Dim reordered As DataTable = Options(Enums.PositionNumberOptions.Program, Enums.PositionNumberOptions.ReservationDateFrom)
        ' Only the listed parts appear, in the table's order. Organizer, catalog and the second
        ' date are dropped.
        Assert.Equal("PRG-240305", pn.Generate("TA1", "CAT", "IND", "PRG", #3/5/2024#, #11/12/2024#, 7, reordered))
    End Sub

    <Fact>
    Public Sub PositionNumberTrimsDashesOfEmptyParts()
        Dim pn As New PositionNumber
        Dim dt As DataTable = Options(Enums.PositionNumberOptions.Organizer, Enums.PositionNumberOptions.Catalog, Enums.PositionNumberOptions.Program)
        ' An empty organizer and an empty program leave no leading or trailing dash, so only "CAT"
        ' is left.
        Assert.Equal("CAT", pn.Generate("", "CAT", "IND", "", #3/5/2024#, #3/5/2024#, 7, dt))
    End Sub

    <Fact>
    Public Sub PropertiesRoundTripThroughFile()
        ' A real temporary file, deleted in Finally whatever the asserts do.
        Dim path As String = IO.Path.GetTempFileName()
        Try
            Dim written As New Properties
            written.Add("host", "db.local")
            written.Add("port", "1433")
            written.Add("connection", "Server=db.local;Database=backend")
            written.WriteToFile(path)
            ' The appended lines test a commented key, a line with no "=", and spaces around both
            ' key and value.
            IO.File.AppendAllText(path, "# host=commented" & Environment.NewLine & "no separator here" & Environment.NewLine & "  name  =  spaced value  " & Environment.NewLine)

            Dim read As New Properties
            ' The stale entry shows that ReadFromFile drops what the object held before.
            read.Add("stale", "x")
            read.ReadFromFile(path)
            Assert.Equal("db.local", read("host"))
            Assert.Equal("1433", read("port"))
            ' The value keeps its own "=" and ";" characters, so only the first "=" on a line
            ' separates key from value.
            Assert.Equal("Server=db.local;Database=backend", read("connection"))
            Assert.Equal("spaced value", read("name"))
            ' An absent key reads as Nothing through the indexer.
            Assert.Null(read("stale"))
            Assert.Null(read("no separator here"))
        Finally
            IO.File.Delete(path)
        End Try
    End Sub

    ''' <summary>
    ''' The konfigT table with the string, integer and Boolean columns that NuSQLConfig reads and
    ''' writes.
    ''' </summary>
    Private Shared Function KonfigDataSet() As DataSet
        Dim ds As New DataSet
        Dim t As DataTable = ds.Tables.Add("konfigT")
        For Each name As String In {"autologin_login", "autologin_password", "sql_hostname", "sql_database", "sql_login", "sql_password", "iserver_UpdateURL"}
            t.Columns.Add(name, GetType(String))
        Next
        For Each name As String In {"office_id", "client_language", "nusql_multiform", "sql_port", "sql_packetsize", "sql_timeout", "da_timeout"}
            t.Columns.Add(name, GetType(Integer))
        Next
        t.Columns.Add("sql_encryption", GetType(Boolean))
        t.Columns.Add("nist_time", GetType(Boolean))
        Return ds
    End Function

    <Fact>
    Public Sub NuSQLConfigRoundTripsThroughItsString()
        Dim config As New NuSQLConfig(KonfigDataSet())
        config.SQLHostname = "sqlhost"
        config.SQLPort = 1500
        config.SQLPassword = "secret"
        config.OfficeID = 7
        config.SQLEncryption = False
        Dim text As String = config.ToString()
        Assert.StartsWith("NUSQL", text)

        Dim copy As New NuSQLConfig(KonfigDataSet())
        copy.FromString(text)
        Assert.Equal("sqlhost", copy.SQLHostname)
        Assert.Equal(1500, copy.SQLPort)
        ' The real password is read through GetSQLpassword, while the SQLPassword property shows
        ' six asterisks.
        Assert.Equal("secret", copy.GetSQLpassword())
        Assert.Equal("******", copy.SQLPassword)
        Assert.Equal(7, copy.OfficeID)
        Assert.False(copy.SQLEncryption)
        ' Text without the expected form is rejected with the class's own exception type.
        Assert.Throws(Of NuSQLConfig.ConfigfileFormatException)(Sub() copy.FromString("plain text"))
    End Sub

    <Fact>
    Public Sub XmlValidatorReportsOnlyInvalidDocuments()
        Dim validator As New XmlValidator
        Const uri As String = "res://assembly?CaltaVik.Tests.sample.xsd"
        Assert.Empty(validator.ValidateXmlFromString("<order xmlns=""urn:sample""><amount>3</amount></order>", "urn:sample", uri))
        Dim messages As ArrayList = validator.ValidateXmlFromString("<order xmlns=""urn:sample""><amount>three</amount></order>", "urn:sample", uri)
        ' One bad value gives exactly one message, and that message names the element.
        Assert.Single(messages)
        Assert.Contains("amount", CType(messages(0), XmlValidationMessage).Text)
    End Sub

    <Fact>
    Public Sub CalculateUptimeShowsDaysAndClock()
        ' The day count is not padded, and hours, minutes and seconds always take two digits.
        Assert.Equal("1 day(s) 02:03:04", CalculateUptime(New TimeSpan(1, 2, 3, 4)))
        Assert.Equal("0 day(s) 00:00:09", CalculateUptime(TimeSpan.FromSeconds(9)))
    End Sub

End Class
