''' <summary>
''' Turns an insurance DataRow, its details table and its additions table into one
''' CaltaVik.ObtevioWS.TBemenet request. The constructor stores four credential strings and loads
''' the country and product tables once through ExecuteReader. Country and product lookups then
''' filter those cached tables with DataTable.Select, while each name split runs two ExecuteScalar
''' queries. BuildObtevioPolicy fills the header through BuildPolicy before BuildBiztositottak
''' appends one TBiztositott per detail row to the same object.
''' </summary>
Public Class ObtevioPolicyBuilder
    ''' <summary>
    ''' The constructor sets these four strings once, and BuildPolicy copies them unchanged into
    ''' each request it fills.
    ''' </summary>
    Private felhasz As String = ""
    Private jelszo As String = ""
    Private alkuszkod As String = ""
    Private aegonclientcode As String = ""
    ''' <summary>
    ''' Both tables start empty and are replaced in the constructor, so lookups see whatever the two
    ''' queries returned at construction time.
    ''' </summary>
    Private nu3country As New DataTable
    Private nu3insuranceproduct As New DataTable
    ''' <summary>
    ''' Every date sent uses this year.month.day pattern with dots, including a trailing dot.
    ''' </summary>
    Private OBTEVIO_DATEFORMAT As String = "yyyy.MM.dd."
    ''' <summary>
    ''' The istCountry column whose text becomes CimOrszag, both on the policy and on each insured
    ''' person.
    ''' </summary>
    Private OBTEVIO_COUNTRY_NAME As String = "country_NameHun"
    Private SQL_SELECT_COUNTRY As String = "SELECT * FROM istCountry "
    ''' <summary>
    ''' The filter value is fixed when the field is initialised; GetProductDeliveryCode and
    ''' IsObtevioUtlemondasiBiztositas read the rows this query returns.
    ''' </summary>
    Private SQL_SELECT_INSURANCEPRODUCT As String = "SELECT * FROM istInsuranceProduct WHERE insprod_insco_TechId = " & 46

    Public Sub New(ByVal _felhasz As String, ByVal _jelszo As String, ByVal _alkuszkod As String, ByVal _aegonclientcode As String)
        felhasz = _felhasz
        jelszo = _jelszo
        alkuszkod = _alkuszkod
        aegonclientcode = _aegonclientcode
        ' Loading here means each builder queries these tables once, however many rows it looks
        ' up; SendPolicy creates a new builder for each send.
        nu3country = ExecuteReader(SQL_SELECT_COUNTRY)
        nu3insuranceproduct = ExecuteReader(SQL_SELECT_INSURANCEPRODUCT)
    End Sub

    Public Function BuildObtevioPolicy(ByVal insurance As DataRow, ByVal insurancedetails As DataTable, ByVal insuranceadditions As DataTable) As CaltaVik.ObtevioWS.TBemenet
        Dim policy As New CaltaVik.ObtevioWS.TBemenet
        ' BuildPolicy runs first, and both methods write into the same policy object.
        BuildPolicy(policy, insurance, insurancedetails, insuranceadditions)
        BuildBiztositottak(policy, insurance, insurancedetails)
        Return policy
    End Function

    Private Sub BuildPolicy(ByVal policy As CaltaVik.ObtevioWS.TBemenet, ByVal insurance As DataRow, ByVal insurancedetails As DataTable, ByVal insuranceadditions As DataTable)

        Dim row As DataRow
        Dim str As String

        policy.Felhasz = felhasz
        policy.Jelszo = jelszo
        policy.AlkuszKod = alkuszkod

        str = insurance.Item("ins_ClientName")
        policy.Nev = str
        ' Two database functions split the full name into VezNev and KerNev, each given a single
        ' space as second argument; doubling apostrophes keeps a name containing one inside the
        ' quoted SQL literal.
        policy.VezNev = ExecuteScalar("SELECT dbo.Obtevio_BiztositottVezetekNev('" & Replace(str, "'", "''") & "', ' ')")
        policy.KerNev = ExecuteScalar("SELECT dbo.Obtevio_BiztositottKeresztNev('" & Replace(str, "'", "''") & "', ' ')")
        policy.AnyjaNeve = insurance.Item("ins_ClientMotherName")
        ' A missing birth date is sent as an empty string rather than being left unset.
        If Not IsDBNull(insurance.Item("ins_ClientDateOfBirth")) Then
            policy.SzulDatum = CDate(insurance.Item("ins_ClientDateOfBirth")).ToString(OBTEVIO_DATEFORMAT)
        Else
            policy.SzulDatum = ""
        End If
        str = insurance.Item("ins_ClientTAXNumber")
        policy.AdoSzam = str
        ' A SzerzodesTipus column, when the row has one, wins; otherwise an empty tax number gives
        ' "T" and any other value gives "J".
        If insurance.Table.Columns.Contains("SzerzodesTipus") Then
            policy.SzerzTip = insurance.Item("SzerzodesTipus")
        Else
            If str = "" Then
                policy.SzerzTip = "T"
            Else
                policy.SzerzTip = "J"
            End If
        End If

        ' A text country column is used as is; otherwise ins_clientcountry_UniId is looked up in
        ' the cached table, giving "" when no row matches.
        If insurance.Table.Columns.Contains("ins_ClientCountry") Then
            policy.CimOrszag = insurance.Item("ins_ClientCountry")
        Else
            If nu3country.Select("country_UniId = " & insurance.Item("ins_clientcountry_UniId")).Length > 0 Then
                policy.CimOrszag = nu3country.Select("country_UniId = " & insurance.Item("ins_clientcountry_UniId"))(0).Item(OBTEVIO_COUNTRY_NAME)
            Else
                policy.CimOrszag = ""
            End If
        End If
        policy.CimVaros = insurance.Item("ins_ClientCity")
        policy.CimIrszam = insurance.Item("ins_ClientPostCode")
        policy.CimUtca = insurance.Item("ins_ClientAddress")

        ' These four fields get the literal "x" for every policy, whatever the input row holds.
        policy.LevCimOrszag = "x"
        policy.LevCimVaros = "x"
        policy.LevCimIrszam = "x"
        policy.LevCimUtca = "x"

        policy.EMail = insurance.Item("ins_ClientEmail")
        policy.KuponKod = insurance.Item("ins_CouponCode")
        ' BuildBiztositottak adds one entry per detail row, so this count matches the length of
        ' the Biztositott array.
        policy.BiztSzam = CUInt(insurancedetails.Rows.Count)
        policy.KockVisKezd = CDate(insurance.Item("ins_DateFrom")).ToString(OBTEVIO_DATEFORMAT)
        policy.KockVisVeg = CDate(insurance.Item("ins_DateTo")).ToString(OBTEVIO_DATEFORMAT)
        policy.PartnerKod = aegonclientcode

        policy.BiztTipus = ""
        ' GetProductDeliveryCode returns 0 when the product is not in the cached table.
        policy.ModozatSorszam = GetProductDeliveryCode(insurance.Item("ins_insprod_UniId"))

        ' These defaults stand unless a selected addition overrides them; unselected rows are
        ' ignored, and because of ElseIf each row changes at most one setting.
        policy.CsopKedv = False
        policy.Europa = True
        policy.Vilag = "0"
        policy.Sport = "0"

        For Each row In insuranceadditions.Rows
            If row.Item("selected") = True Then
                ' A selected Europankivul row gives Europa False and Vilag "3"; a selected Sport
                ' row gives Sport "1".
                If row.Item("insadd_UniId") = Enums.Insurance.ObtevioAddition.Europankivul Then
                    policy.Europa = False
                    policy.Vilag = "3"
                ElseIf row.Item("insadd_UniId") = Enums.Insurance.ObtevioAddition.Sport Then
                    policy.Sport = "1"
                End If
            End If
        Next

        ' The following fields are set only for products whose insprod_Cancellation flag is true.
        If IsObtevioUtlemondasiBiztositas(insurance.Item("ins_insprod_UniId")) Then
            ' Math.Round with zero digits rounds halves to even, so 1234.5 is sent as 1234 and
            ' 1235.5 as 1236.
            policy.BiztOssz = Math.Round(insurance.Item("ins_PriceBase"), 0)
            ' Without a booking date, VasarlasNapja stays unset rather than empty.
            If Not (insurance.Item("ins_BookingDate") Is DBNull.Value) Then
                policy.VasarlasNapja = CDate(insurance.Item("ins_BookingDate")).ToString(OBTEVIO_DATEFORMAT)
            End If
            If insurance.Table.Columns.Contains("Kotvenyszam") Then
                policy.KotvSzam = insurance.Item("Kotvenyszam")
            End If
        End If
    End Sub

    Private Sub BuildBiztositottak(ByVal policy As CaltaVik.ObtevioWS.TBemenet, ByVal insurance As DataRow, ByVal insurancedetails As DataTable)

        ' Starting at -1 lets the first row resize the array to index 0; with no detail rows,
        ' Biztositott is never assigned.
        Dim i As Integer = -1
        Dim biztositott As CaltaVik.ObtevioWS.TBiztositott
        Dim row As DataRow

        For Each row In insurancedetails.Rows
            biztositott = New CaltaVik.ObtevioWS.TBiztositott
            biztositott.VezNev = ExecuteScalar("SELECT dbo.Obtevio_BiztositottVezetekNev('" & Replace(CStr(row.Item("insdet_Name")), "'", "''") & "', ' ')")
            biztositott.KerNev = ExecuteScalar("SELECT dbo.Obtevio_BiztositottKeresztNev('" & Replace(CStr(row.Item("insdet_Name")), "'", "''") & "', ' ')")
            biztositott.AnyjaNeve = row.Item("insdet_MotherName")

            If Not IsDBNull(row.Item("insdet_DateOfBirth")) Then
                biztositott.SzulDatum = CDate(row.Item("insdet_DateOfBirth")).ToString(OBTEVIO_DATEFORMAT)
            Else
                biztositott.SzulDatum = ""
            End If

            biztositott.Allamp = row.Item("insdet_Nationality")
            ' UInteger.Parse throws for a non-numeric or negative passport type, which aborts the
            ' whole build.
            biztositott.IgTip = UInteger.Parse(row.Item("insdet_PassportType"))
            biztositott.IgSzam = row.Item("insdet_PassportNumber")
            ' Unlike the header, an insured person has no text-column alternative: only the cached
            ' country lookup is used, giving "" when nothing matches.
            If nu3country.Select("country_UniId = " & row.Item("insdet_country_UniId")).Length > 0 Then
                biztositott.CimOrszag = nu3country.Select("country_UniId = " & row.Item("insdet_country_UniId"))(0).Item(OBTEVIO_COUNTRY_NAME)
            Else
                biztositott.CimOrszag = ""
            End If
            biztositott.CimVaros = row.Item("insdet_City")
            biztositott.CimUtca = row.Item("insdet_Address")
            biztositott.CimIrszam = row.Item("insdet_PostCode")
            ' Taken from the policy row, so every insured person gets the same AlModozat.
            biztositott.AlModozat = UInteger.Parse(insurance.Item("ins_subprod_UniId"))
            ' A true insdet_Car gives "1", and anything else "0".
            biztositott.Assistance = IIf(row.Item("insdet_Car"), "1", "0")
            biztositott.Rendszam = row.Item("insdet_CarPlate")
            biztositott.GyartasiEv = row.Item("insdet_TrafficPutDate")

            i = i + 1
            ' Preserve copies the existing entries into the enlarged array, so earlier insured
            ' persons keep their places.
            ReDim Preserve policy.Biztositott(i)
            policy.Biztositott(i) = biztositott
        Next

    End Sub

    ''' <summary>
    ''' Uses the first cached product row with a matching insprod_UniId and parses its delivery
    ''' code; 0 means no match.
    ''' </summary>
    Private Function GetProductDeliveryCode(ByVal ins_insprod_UniId As Integer) As UInteger
        If nu3insuranceproduct.Select("insprod_UniId = " & ins_insprod_UniId).Length > 0 Then
            Return UInteger.Parse(nu3insuranceproduct.Select("insprod_UniId = " & ins_insprod_UniId)(0).Item("insprod_DeliveryCode"))
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Converts insprod_Cancellation of the first matching product with CBool; an unknown product
    ''' counts as False.
    ''' </summary>
    Private Function IsObtevioUtlemondasiBiztositas(ByVal ins_insprod_UniId As Integer) As Boolean
        If nu3insuranceproduct.Select("insprod_UniId = " & ins_insprod_UniId).Length > 0 Then
            Return CBool(nu3insuranceproduct.Select("insprod_UniId = " & ins_insprod_UniId)(0).Item("insprod_Cancellation"))
        Else
            Return False
        End If
    End Function

End Class
