/*
 * Turns one reservation XML document into rows of a ReservationDS. Fields of the root element go
 * into a single istReservation row: a new row, or the first existing row when modifying. The
 * Service elements under Services and the Passenger elements under Passengers go to the detail and
 * passenger parsers, which write into the same dataset. ParseXml returns the document's
 * ExportDate.
 */
using System;
using System.Data;
using System.Xml;

namespace ReservationInterface
{
    public class ResXmlParser : XmlParserBase
    {
        private ReservationDS.istReservationDataTable _restable;
        private ResDetXmlParser _resdetparser = null;
        private ResPassXmlParser _respassparser = null;

        public ReservationDS.istReservationDataTable ResTable { get { return _restable; } }
        public ResDetXmlParser ResDetParser { get { return _resdetparser; } }
        public ResPassXmlParser ResPassParser { get { return _respassparser; } }

        /// <summary>
        /// When true, the XML overwrites row 0 of the reservation table instead of adding a new
        /// row.
        /// </summary>
        private bool _ismodify = false;

        public ResXmlParser(ReservationDS resds, bool ismodify)
        {
            _restable = resds.istReservation;
            _resdetparser = new ResDetXmlParser(resds);
            _respassparser = new ResPassXmlParser(resds);
            _ismodify = ismodify;
        }

        public DateTime ParseXml(String xml)
        {
            XmlDocument reservationXml = new XmlDocument();
            reservationXml.LoadXml(xml);
            XmlElement reservationPartXml = reservationXml.DocumentElement;

            // ExportDate must match MM/dd/yyyy H:mm:ss exactly, or parsing throws a
            // FormatException. A missing element makes the indexer return null, which throws here.
            DateTime exportdate = GetDateFromString(reservationPartXml["ExportDate"].InnerText, XMLDATETIMEFORMAT_READ);

            DataRow resRow;
            if (!_ismodify)
            {
                resRow = _restable.NewRow();
                CopyResDataFromXmlToDatarow(resRow, reservationPartXml);
                _restable.Rows.Add(resRow);
            }
            else
            {
                // Modify mode expects the reservation to be loaded already; an empty table throws
                // on Rows[0].
                resRow = _restable.Rows[0];
                CopyResDataFromXmlToDatarow(resRow, reservationPartXml);
            }
            
            
            // GetElementsByTagName searches all descendants, not only direct children of Services
            // and Passengers.
            XmlNodeList servicesXml = reservationPartXml["Services"].GetElementsByTagName("Service");
            XmlNodeList passengersXml = reservationPartXml["Passengers"].GetElementsByTagName("Passenger");

            _resdetparser.ParseXml(servicesXml);
            _respassparser.ParseXml(passengersXml);

            return exportdate;
        }

        /// <summary>
        /// Every element read here must exist. Only ConditionalDate and DeadlineDate may be empty,
        /// and they become DBNull.
        /// </summary>
        private void CopyResDataFromXmlToDatarow(DataRow datarow, XmlElement xmlelement)
        {
            datarow["res_DateFrom"] = GetDateFromString(xmlelement["DateFrom"].InnerText, XMLDATEFORMAT_READ);
            datarow["res_DateTo"] = GetDateFromString(xmlelement["DateTo"].InnerText, XMLDATEFORMAT_READ);
            if (xmlelement["ConditionalDate"].InnerText.Length > 0)
            {
                datarow["res_ConditionalDate"] = GetDateFromString(xmlelement["ConditionalDate"].InnerText, XMLDATEFORMAT_READ);
            }
            else
            {
                datarow["res_ConditionalDate"] = DBNull.Value;
            }
            if (xmlelement["DeadlineDate"].InnerText.Length > 0)
            {
                datarow["res_DeadLineDate"] = GetDateFromString(xmlelement["DeadlineDate"].InnerText, XMLDATEFORMAT_READ);
            }
            else
            {
                datarow["res_DeadLineDate"] = DBNull.Value;
            }
            datarow["res_Accomodation"] = xmlelement["Accomodation"].InnerText;
            datarow["res_Comment"] = xmlelement["Comment"].InnerText;
            datarow["res_Adult"] = Convert.ToInt32(xmlelement["Adult"].InnerText);
            // An adult count of 0 is stored as 1. Text that is empty or not a number throws a
            // FormatException in Convert.ToInt32.
            if (Convert.ToInt32(datarow["res_Adult"]) == 0)
            {
                datarow["res_Adult"] = 1;
            }
            // Child and Infant are assigned as raw text and left for the column to convert.
            datarow["res_Child"] = xmlelement["Child"].InnerText;
            datarow["res_Infant"] = xmlelement["Infant"].InnerText;
            datarow["res_ClientName"] = xmlelement["ClientName"].InnerText;
            datarow["res_ClientPostCode"] = xmlelement["ClientPostCode"].InnerText;
            datarow["res_ClientCity"] = xmlelement["ClientCity"].InnerText;
            datarow["res_ClientAddress"] = xmlelement["ClientAddress"].InnerText;
            datarow["res_ClientMobile"] = xmlelement["ClientMobile"].InnerText;
            datarow["res_ClientPhone"] = xmlelement["ClientPhone"].InnerText;
            datarow["res_ClientMail"] = xmlelement["ClientMail"].InnerText;
            datarow["res_ClientTaxNumber"] = xmlelement["ClientTaxNumber"].InnerText;
            datarow["res_WebReservationNumber"] = xmlelement["Web_Reservation_Number"].InnerText;
            datarow["res_WebReservationId"] = xmlelement["Web_Record_ID"].InnerText;
            // These underscore columns take the XML text unchanged, such as the currency name and
            // country code, not database keys.
            datarow["_res_Currencyname"] = xmlelement["Currency"].InnerText;
            datarow["_res_ClientCountryname"] = xmlelement["ClientCountryCode"].InnerText;
            datarow["_res_Programname"] = xmlelement["Program"].InnerText;
            datarow["_res_ProgramCountryCode"] = xmlelement["DestinationCountryCode"].InnerText;
            datarow["_res_Sales_tragUniId"] = xmlelement["Sales_id"].InnerText;
            datarow["_res_NU3_Reservation_Number"] = xmlelement["NU3_Reservation_Number"].InnerText;
            datarow["_res_NU3_Record_ID"] = xmlelement["NU3_Record_ID"].InnerText;
            datarow["_Reservation_System_ID"] = xmlelement["Reservation_System_ID"].InnerText;
            datarow["_Position_Number"] = xmlelement["Position_Number"].InnerText;
        }

    }
}
