/*
 * XmlParserBase parses dates exactly in the invariant culture and holds the format strings used
 * for reading and writing. CashRecXmlParser reads one cash-receipt XML document into a new row of
 * the CashReceiptDS table. It fills the underscore columns with the web reservation id and
 * currency name as text.
 */
using System;
using System.Globalization;
using System.Xml;
using System.Data;

namespace ReservationInterface
{
    public class XmlParserBase
    {

        protected DateTime GetDateFromString(String datestr, String format)
        {
            return DateTime.ParseExact(datestr, format, CultureInfo.InvariantCulture);
        }

        public static string XMLDATEFORMAT_READ = "MM/dd/yyyy";
        public static string XMLDATETIMEFORMAT_READ = "MM/dd/yyyy H:mm:ss";
        public static string XMLDATETIMEFORMAT_WRITE = "yyyy-MM-dd H:mm:ss";
        /// <summary>
        /// The escaped slashes are written as literal "/" instead of the culture's date separator.
        /// </summary>
        public static string XMLDATETIMEFORMATCASHRECEXPORT_WRITE = "MM\\/dd\\/yyyy H:mm:ss";
    }

    internal class CashRecXmlParser : XmlParserBase
    {
        private CashReceiptDS.istCashReceiptDataTable _cashrectable;

        public CashRecXmlParser(CashReceiptDS cashrecds)
        {
            _cashrectable = cashrecds.istCashReceipt;
        }

        public void ParseXml(String xml)
        {
            XmlDocument cashrecXml = new XmlDocument();
            cashrecXml.LoadXml(xml);
            XmlElement cashrecPartXml = cashrecXml.DocumentElement;

            DataRow cashrecRow = _cashrectable.NewRow();

            cashrecRow["_res_WebReservationId"] = cashrecPartXml["Web_Record_ID"].InnerText;

            cashrecRow["cashrec_BankReceiptNumber"] = cashrecPartXml["Web_CashReceipt_Number"].InnerText;
            cashrecRow["cashrec_WebCashReceiptId"] = cashrecPartXml["Web_CashReceipt_ID"].InnerText;
            cashrecRow["cashrec_BankReceiptDate"] = GetDateFromString(cashrecPartXml["Web_TransferDate"].InnerText, XMLDATETIMEFORMAT_READ);
            cashrecRow["cashrec_Name"] = cashrecPartXml["Name"].InnerText;
            // The decimal point is swapped for a comma before the column converts the text; for
            // example, "1234.50" becomes "1234,50".
            cashrecRow["cashrec_PriceSum"] = cashrecPartXml["Sum"].InnerText.Replace(".", ",");
            cashrecRow["_curr_Name"] = cashrecPartXml["Currency"].InnerText;
            // Each call adds one more row; it does not replace rows already in the table.
            _cashrectable.Rows.Add(cashrecRow);
        }
    }
}
