using System;
using System.Collections;
using System.Web;
using System.Xml;
using CaltaVik.Xml;
using CaltaVik.Xml.Validator;

namespace ReservationInterface
{
    /// <summary>
    /// Shared schema check for incoming XML documents.
    /// </summary>
    public class XmlValidatorBase
    {
        protected void ValidateXmlAgainstSchema(string xml, string schema_namespace, string schema_uri)
        {
            // Load XML into a DOM object
            XmlDocument xmldoc = new XmlDocument();
            xmldoc.LoadXml(xml);

            // get root node
			XmlElement root = xmldoc.DocumentElement;
			// The root element is prefixed by plain text replacement. Only a bare "<root>" tag
			// without attributes or an existing prefix is rewritten.
			string rootname = root.Name;

            // append namespace prefix to all tagnames
            // this is needed by XMLValidator            
            xml = xml.Replace("<" + rootname + ">", "<res:" + rootname + " xmlns:res=\"" + schema_namespace + "\">").Replace("</" + rootname + ">", "</res:" + rootname + ">");

            // create validator and namespace
            XmlValidator validator = new XmlValidator();

            // do validation right the way
            ArrayList validatormessages = validator.ValidateXmlFromString(xml, schema_namespace, schema_uri);

            // if XML is not valid, raise exception
            if (validatormessages.Count > 0)
            {
                // All validator messages are joined with " | " into a single exception, so every
                // schema error is reported together.
                string message = "";

                foreach (XmlValidationMessage m in validatormessages)
                {
                    message += m.Text + " | ";
                }

                throw new ResException("Invalid XML: " + message);
            }
        }
    }
}
