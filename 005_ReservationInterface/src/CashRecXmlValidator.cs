/*
 * Checks a cash receipt XML string against the cash receipt schema through the shared base
 * routine, which throws ResException listing every validation message when the check fails.
 */
using System.Web;
using CaltaVik.Xml;
using CaltaVik.Xml.Validator;

namespace ReservationInterface
{
    public class CashRecXmlValidator : XmlValidatorBase
    {
        private const string CASHREC_SCHEMA_NAMESPACE = "xsdCashReceipts";
        private const string CASHREC_SCHEMA_URI = "res://assembly?ReservationInterface.schema.cashreceipt.xsd";

        public CashRecXmlValidator()
		{
		}

        public void ValidateXml(string xml)
        {
            base.ValidateXmlAgainstSchema(xml, CashRecXmlValidator.CASHREC_SCHEMA_NAMESPACE, CashRecXmlValidator.CASHREC_SCHEMA_URI);
        }
    }
}
