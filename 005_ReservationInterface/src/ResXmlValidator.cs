/*
 * Checks a reservation XML string against the reservation schema through the base routine. That
 * routine prefixes the root tag with this namespace and throws ResException on any validation
 * message.
 */
using System.Web;
using CaltaVik.Xml;
using CaltaVik.Xml.Validator;

namespace ReservationInterface
{
    public class ResXmlValidator : XmlValidatorBase
	{
        /// <summary>
        /// Bound to the res prefix on the root element before validation.
        /// </summary>
        private const string RES_SCHEMA_NAMESPACE = "xsdReservations";
        private const string RES_SCHEMA_URI = "res://assembly?ReservationInterface.schema.reservation.xsd";
        
        #region Constructor
        public ResXmlValidator()
		{
		}

        #endregion Constructor

		#region ValidateXml

        /// <summary>
        /// Validates xml against schema
        /// </summary>
        /// <param name="xml"></param>
        public void ValidateXml(string xml)
        {
            base.ValidateXmlAgainstSchema(xml, RES_SCHEMA_NAMESPACE, RES_SCHEMA_URI);
        }

        #endregion Validate XML Methods
    }
}
