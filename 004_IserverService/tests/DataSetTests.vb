Imports System.Data.SqlClient

Public Class DataSetTests

    ''' <summary>
    ''' One partner reservation with its own number and three partner ids; it has no office or
    ''' reservation type, which the parse fills in as 1 and 3.
    ''' </summary>
    Private Const PartnerReservation As String =
        "<istReservation><res_Number>P-881</res_Number><res_client_TechId_TourOperator>1</res_client_TechId_TourOperator>" &
        "<res_client_TechId_Sales>2</res_client_TechId_Sales><res_user_TechId>4</res_user_TechId></istReservation>"

    <Fact>
    Public Sub ParserMapsPartnerClientsOfASingleReservation()
        ' The test points Globals.DefaultConnection at the test database for the parse and puts
        ' the previous connection back in Finally, since other tests share it.
        Dim previous As SqlConnection = CaltaVik.Globals.DefaultConnection
        CaltaVik.Globals.DefaultConnection = New SqlConnection(Environment.GetEnvironmentVariable("BACKEND_TEST_DB"))
        Try
            Dim ds As DataSet = New nu3b2bParser("<ReservationXML>" & PartnerReservation & "</ReservationXML>").StartParse()
            Dim row As DataRow = ds.Tables("istReservation").Rows(0)
            ' Travel agencies 1 and 2 are the clients 1 and 2 of the test rows.
            Assert.Equal({1, 2, 25, 1, 3}, {"res_client_TechId_TourOperator", "res_client_TechId_Sales", "res_user_TechId", "res_office_TechId", "res_restype_UniId"}.Select(Function(c) CInt(row(c))))
            ' For a single reservation, the partner's res_Number "P-881" ends up in
            ' res_NumberSales.
            Assert.Equal("P-881", row("res_NumberSales"))

            ' The same reservation twice takes a different path. In each row res_user_TechId stays
            ' at the partner's 4 instead of becoming 25, and res_NumberSales stays null.
            Dim two As DataSet = New nu3b2bParser("<ReservationXML>" & PartnerReservation & PartnerReservation & "</ReservationXML>").StartParse()
            Assert.All(two.Tables("istReservation").Rows.Cast(Of DataRow), Sub(r) Assert.Equal(4, r("res_user_TechId")))
            Assert.All(two.Tables("istReservation").Rows.Cast(Of DataRow), Sub(r) Assert.True(IsDBNull(r("res_NumberSales"))))
        Finally
            CaltaVik.Globals.DefaultConnection = previous
        End Try
    End Sub

    <Fact>
    Public Sub B2CDocumentReadsIntoTypedRows()
        ' The document mixes namespaces: istReservation resets to no namespace, and
        ' res_PaymentMode switches back to the B2CXML one. The asserts expect both values to be
        ' read into the typed row.
        Dim ds As New B2CXML
        ds.ReadXml(New IO.StringReader(
            "<B2CXML xmlns=""http://reservations.example/B2CXML.xsd"">" &
            "<istReservation xmlns=""""><res_DateFrom>2024-07-01T00:00:00</res_DateFrom><res_Adult>2</res_Adult><res_ClientName>Kiss Anna</res_ClientName>" &
            "<res_PaymentMode xmlns=""http://reservations.example/B2CXML.xsd"">card</res_PaymentMode></istReservation>" &
            "<istReservationDetail><resdet_Name>Apartman</resdet_Name><resdet_Price>120.5</resdet_Price><resdet_Amount>7</resdet_Amount></istReservationDetail>" &
            "<istReservationDetail><resdet_Name>Transzfer</resdet_Name><resdet_Price>30</resdet_Price><resdet_Amount>1</resdet_Amount></istReservationDetail>" &
            "<istGuest><guest_Name>Kiss Anna</guest_Name><guest_DateOfBirth>1980-02-03T00:00:00</guest_DateOfBirth></istGuest>" &
            "<istGuest><guest_Name>Kiss Bela</guest_Name></istGuest></B2CXML>"))

        Dim res As B2CXML.istReservationRow = ds.istReservation(0)
        Assert.Equal(#7/1/2024#, res.res_DateFrom)
        Assert.Equal(2, res.res_Adult)
        Assert.Equal("card", res.res_PaymentMode)
        ' The document has no res_Child element, so the column is null; check it through
        ' Isres_ChildNull rather than its getter.
        Assert.True(res.Isres_ChildNull())
        Assert.Equal({"Apartman", "Transzfer"}, ds.istReservationDetail.Cast(Of B2CXML.istReservationDetailRow).Select(Function(d) d.resdet_Name))
        ' The price is read as a Decimal, so 120.5 compares exactly.
        Assert.Equal(120.5D, ds.istReservationDetail(0).resdet_Price)
        Assert.Equal(2, ds.istGuest.Count)
        Assert.Equal(#2/3/1980#, ds.istGuest(0).guest_DateOfBirth)
        ' The second guest has no guest_DateOfBirth element, so only its null check is safe to
        ' call.
        Assert.True(ds.istGuest(1).Isguest_DateOfBirthNull())
    End Sub

End Class
