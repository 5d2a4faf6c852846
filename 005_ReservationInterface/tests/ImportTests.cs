/*
 * Runs the reservation and payment imports end to end against the database and answer endpoint
 * named by two environment variables. It then checks the saved rows, the log table and the answers
 * the import posted. Small helpers build the XML documents, taking as parameters only the parts a
 * test changes, and read rows back through Globals.ExecuteReader. Each test starts from a random
 * web id so its rows and answers can be told apart from earlier runs. Parallel runs are turned off
 * for the assembly because all tests share one database and one answer list.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Linq;
using System.Net;
using System.Xml.Linq;
using CaltaVik;
using ReservationInterface;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

/// <summary>
/// The imports against the database and web site stand-ins that run-tests.sh starts.
/// </summary>
public class ImportTests
{
    /// <summary>
    /// Both values are null when the variable is not set.
    /// </summary>
    static readonly string Db = Environment.GetEnvironmentVariable("BACKEND_TEST_DB");
    static readonly string Web = Environment.GetEnvironmentVariable("BACKEND_TEST_WEB");

    static ImportTests()
    {
        // Points Globals at the same database the tests read from, before any test runs.
        Globals.DefaultConnection = new SqlConnection(Db);
    }

    /// <summary>
    /// Brokerage is always 10.5 and Amount_code always 1. Price, person count, amount and type code
    /// are passed as text, so an empty string yields an empty element.
    /// </summary>
    static string Service(string name, string price, string person, string amount, string code)
    {
        return "<Service><Name>" + name + "</Name><Price>" + price + "</Price><Brokerage>10.5</Brokerage><Person>" + person + "</Person><Amount>" + amount +
               "</Amount><Amount_code>1</Amount_code><Service_Type_Code>" + code + "</Service_Type_Code></Service>";
    }

    static string Passenger(string name)
    {
        return "<Passenger><Name>" + name + "</Name><DateOfBirth>02/03/1980</DateOfBirth></Passenger>";
    }

    /// <summary>
    /// extra goes right after ClientTaxNumber and before Services, so a test can add an element the
    /// document does not otherwise contain.
    /// </summary>
    static string Document(string webId, string services, string passengers, string extra = "")
    {
        return "<Reservations><BusinessCase><ExportDate>03/05/2024 10:00:00</ExportDate><Web_Record_ID>" + webId + "</Web_Record_ID>" +
               "<Web_Reservation_Number>WEB-1</Web_Reservation_Number><NU3_Reservation_Number /><NU3_Record_ID /><Reservation_System_ID>7</Reservation_System_ID>" +
               "<Position_Number /><Program>Kréta nyaralás</Program><DestinationCountryCode>GR</DestinationCountryCode><Sales_id>2</Sales_id><Currency>eur</Currency>" +
               "<DateFrom>07/01/2024</DateFrom><DateTo>07/08/2024</DateTo><ConditionalDate /><DeadlineDate>06/01/2024</DeadlineDate><Accomodation>Hotel Minos</Accomodation>" +
               "<Comment /><Adult>0</Adult><Child>1</Child><Infant>0</Infant><ClientName>Kiss Anna</ClientName><ClientPostCode>1111</ClientPostCode>" +
               "<ClientCity>Budapest</ClientCity><ClientAddress>1111 Budapest - Fő utca 1, 2. emelet</ClientAddress><ClientCountryCode>HU</ClientCountryCode>" +
               "<ClientPhone /><ClientMobile /><ClientMail>anna@example.hu</ClientMail><ClientTaxNumber />" + extra +
               "<Services>" + services + "</Services><Passengers>" + passengers + "</Passengers></BusinessCase></Reservations>";
    }

    static DataTable Rows(string sql, string value)
    {
        // Opens a separate connection for each read and passes the value as the single @value
        // parameter.
        return Globals.ExecuteReader(sql, new SqlConnection(Db), null, true, new[] { new SqlParameter("@value", value) });
    }

    static int Count(string table, string key, object value)
    {
        // Only the value is a parameter; the table and column names are put into the text, and the
        // value is compared as a string.
        return Rows("SELECT * FROM " + table + " WHERE " + key + " = @value", Convert.ToString(value)).Rows.Count;
    }

    static XElement LastAnswer(string webId)
    {
        using (WebClient client = new WebClient { Encoding = System.Text.Encoding.UTF8 })
        {
            // Takes the last answer for the id, so a re-import is judged by its newest answer.
            // Last throws when no answer carries that id.
            return XElement.Parse(client.DownloadString(Web + "/answers")).Elements("returnmessage").Last(a => (string)a.Element("Web_Record_ID") == webId);
        }
    }

    static void Import(string xml)
    {
        // The export date that the import returns is discarded here.
        DateTime date = DateTime.MinValue;
        using (SqlConnection conn = new SqlConnection(Db))
        {
            new WebReservationControl(xml, conn, Web + "/answers", null).Import(ref date);
        }
    }

    [Fact]
    public void NewReservationIsSavedAndAnsweredThenChangedByItsWebId()
    {
        // Twelve random hex characters, so the later pattern id built from it keeps the same
        // length.
        string webId = Guid.NewGuid().ToString("N").Substring(0, 12);
        DateTime date = DateTime.MinValue;
        using (SqlConnection conn = new SqlConnection(Db))
        {
            new WebReservationControl(Document(webId, Service("Szállás", "100000.50", "2", "1", "5") + Service("Transzfer", "15000", "", "2", ""),
                Passenger("Kiss Anna") + Passenger("Kiss Béla")), conn, Web + "/answers", null).Import(ref date);
        }
        // The returned date is the document's ExportDate, read month first.
        Assert.Equal(new DateTime(2024, 3, 5, 10, 0, 0), date);

        DataRow res = Rows("SELECT * FROM istReservation WHERE res_WebReservationId = @value", webId).Rows.Cast<DataRow>().Single();
        int techId = (int)res["res_TechId"];
        Assert.Equal("NAP-KRE-240701", res["res_PositionNumber"]);
        // 100000,50 x 2 persons x 1 + 15000 x 1 person x 2; a brokerage of 10,50 on each of the 4 units.
        Assert.Equal(230001.00m, res["res_Price"]);
        Assert.Equal(42.00m, res["res_Brokerage"]);
        // The document sends Adult 0 and Child 1, yet one adult is expected.
        Assert.Equal(1, Convert.ToInt32(res["res_Adult"]));
        Assert.Equal("Fő utca 1", res["res_ClientAddress"]);
        Assert.Equal(2, res["res_curr_UniId"]);
        Assert.Equal(2, res["res_client_TechId_Sales"]);
        Assert.Equal(30, res["res_AdvancementPercent"]);
        Assert.Equal(1, Count("istReservationTurn", "resturn_res_TechId", techId));
        DataTable details = Rows("SELECT * FROM istReservationDetail WHERE resdet_res_TechId = @value ORDER BY resdet_UniId", techId.ToString());
        // Ordered by key, so the codes come back in send order, and the service sent with an empty
        // code comes back as 9.
        Assert.Equal(new[] { "5", "9" }, details.Rows.Cast<DataRow>().Select(r => (string)r["resdet_ServiceTypeCode"]).ToArray());
        Assert.Equal(2, Count("istReservationPassenger", "respass_res_TechId", techId));
        // One passenger-turn row for each of the two passengers.
        Assert.Equal(2, Count("istReservationPassengerTurn", "respassturn_res_TechId", techId));

        XElement answer = LastAnswer(webId);
        Assert.Equal("1", (string)answer.Element("Status"));
        // The answer carries the saved reservation's res_Number and echoes Reservation_System_ID.
        Assert.Equal((string)res["res_Number"], (string)answer.Element("NU3_Reservation_Number"));
        Assert.Equal("7", (string)answer.Element("Reservation_System_ID"));

        // The same web id comes in again with one service and one passenger. The reservation keeps
        // its TechId, and its turn, service and passenger-turn rows are replaced rather than added
        // to.
        Import(Document(webId, Service("Szállás", "90000", "1", "1", "4"), Passenger("Kiss Anna")));
        res = Rows("SELECT * FROM istReservation WHERE res_WebReservationId = @value", webId).Rows.Cast<DataRow>().Single();
        Assert.Equal(techId, res["res_TechId"]);
        Assert.Equal(90000m, res["res_Price"]);
        Assert.Equal(1, Count("istReservationTurn", "resturn_res_TechId", techId));
        Assert.Equal(1, Count("istReservationDetail", "resdet_res_TechId", techId));
        Assert.Equal(1, Count("istReservationPassengerTurn", "respassturn_res_TechId", techId));
        Assert.Equal("1", (string)LastAnswer(webId).Element("Status"));

        // A web id that the first one matches as a LIKE pattern is a reservation of its own, and a
        // payment for it is linked to it. An address with a comma before the dash keeps its street.
        string patternId = webId.Substring(0, 11) + "_";
        Import(Document(patternId, Service("Szállás", "80000", "1", "1", "4"), Passenger("Kiss Anna")).Replace("1111 Budapest - Fő", "Budapest, XI. - Fő"));
        // The first reservation keeps its second price, so the pattern import did not touch it.
        Assert.Equal(90000m, Rows("SELECT * FROM istReservation WHERE res_WebReservationId = @value", webId).Rows.Cast<DataRow>().Single()["res_Price"]);
        DataRow other = Rows("SELECT * FROM istReservation WHERE res_WebReservationId = @value", patternId).Rows.Cast<DataRow>().Single();
        Assert.Equal("Fő utca 1", other["res_ClientAddress"]);
        using (SqlConnection conn = new SqlConnection(Db))
        {
            // The payment's own id and its Web_Record_ID are both the pattern id.
            new CashReceiptControl("<CashReceipts>" + Payment(patternId, patternId, "HUF") + "</CashReceipts>", conn, null).Import();
        }
        Assert.Equal(other["res_TechId"], Rows("SELECT * FROM istCashReceipt WHERE cashrec_WebCashReceiptId = @value", patternId).Rows.Cast<DataRow>().Single()["cashrec_res_TechId"]);
    }

    [Fact]
    public void BrokenDocumentsSaveNothing()
    {
        string webId = Guid.NewGuid().ToString("N").Substring(0, 12);
        // An element the document should not have makes Import throw ResException instead of
        // sending an answer.
        ResException invalid = Assert.Throws<ResException>(() => Import(Document(webId, Service("Szállás", "1", "1", "1", ""), "", "<Unknown />")));
        Assert.StartsWith("Invalid XML", invalid.Message);

        // With no services, nothing is saved and the answer has Status 2 and an "Empty services"
        // message. One event-303 log row is also written, whose second instance id is the web
        // number and web id joined by "/", as ResLogger builds it.
        Import(Document(webId, "", Passenger("Kiss Anna")));
        Assert.Equal(0, Count("istReservation", "res_WebReservationId", webId));
        XElement answer = LastAnswer(webId);
        Assert.Equal("2", (string)answer.Element("Status"));
        Assert.Contains("Empty services", (string)answer.Element("Message"));
        Assert.Equal(1, Rows("SELECT * FROM istLog WHERE log_EventId = 303 AND log_InstanceId2 = @value", "WEB-1/" + webId).Rows.Count);

        // A case that fails before it has a reservation row is answered too, with no ids.
        Import(Document(webId, Service("Szállás", "1", "1", "1", ""), "").Replace("<DateFrom>07/01/2024", "<DateFrom>2024-07-01"));
        answer = LastAnswer("");
        Assert.Equal("2", (string)answer.Element("Status"));
        Assert.Contains("FormatException", (string)answer.Element("Message"));
    }

    static string Payment(string id, string reservation, string currency)
    {
        // id is the payment's own web id and, prefixed with "B-", its number; reservation fills
        // Web_Record_ID.
        return "<CashReceipt><Web_Record_ID>" + reservation + "</Web_Record_ID><Web_CashReceipt_ID>" + id + "</Web_CashReceipt_ID>" +
               "<Web_CashReceipt_Number>B-" + id + "</Web_CashReceipt_Number><Web_TransferDate>03/06/2024 9:30:00</Web_TransferDate>" +
               "<Name>Kiss Anna</Name><Sum>1234.50</Sum><Currency>" + currency + "</Currency></CashReceipt>";
    }

    [Fact]
    public void PaymentIsSavedOnceAndNeedsARegisterForItsCurrency()
    {
        string id = Guid.NewGuid().ToString("N").Substring(0, 12);
        using (SqlConnection conn = new SqlConnection(Db))
        {
            // The same HUF payment is sent twice along with a USD one. Only the first HUF payment
            // is saved, and the other two are each logged as event 312.
            new CashReceiptControl("<CashReceipts>" + Payment(id, "no-such-reservation", "HUF") + Payment(id, "no-such-reservation", "HUF") +
                Payment(id + "U", "no-such-reservation", "USD") + "</CashReceipts>", conn, null).Import();
        }
        DataRow receipt = Rows("SELECT * FROM istCashReceipt WHERE cashrec_WebCashReceiptId = @value", id).Rows.Cast<DataRow>().Single();
        Assert.Equal(1234.50m, receipt["cashrec_PriceSum"]);
        Assert.Equal(1, receipt["cashrec_cashreg_UniId"]);
        // No reservation has this web id, so the link is stored as 0.
        Assert.Equal(0, receipt["cashrec_res_TechId"]);
        Assert.Equal(new DateTime(2024, 3, 6, 9, 30, 0), receipt["cashrec_BankReceiptDate"]);
        Assert.Equal(0, Count("istCashReceipt", "cashrec_WebCashReceiptId", id + "U"));

        // The refused payments are found in the log by their number and web id joined by "/".
        DataTable refused = Rows("SELECT log_LogicalTable FROM istLog WHERE log_EventId = 312 AND log_InstanceId2 = @value", "B-" + id + "/" + id);
        Assert.Contains("már beolvasva", (string)refused.Rows.Cast<DataRow>().Single()[0]);
        refused = Rows("SELECT log_LogicalTable FROM istLog WHERE log_EventId = 312 AND log_InstanceId2 = @value", "B-" + id + "U/" + id + "U");
        Assert.Contains("Pénztár nem található", (string)refused.Rows.Cast<DataRow>().Single()[0]);
    }
}
