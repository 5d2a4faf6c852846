/*
 * Turns a list of service detail XML nodes into rows of the dataset's reservation detail table,
 * one row per node. Each row is filled field by field and then attached.
 */
using System.Data;
using System.Xml;

namespace ReservationInterface
{
	/// <summary>
	/// Summary description for ResDetXmlParser.
	/// </summary>
	public class ResDetXmlParser : XmlParserBase
	{
        private ReservationDS.istReservationDetailDataTable _resdettable;

		#region Constructor

        public ResDetXmlParser(ReservationDS resds)
		{
            _resdettable = resds.istReservationDetail;
		}
		#endregion

		#region Methods

		public void ParseXml(XmlNodeList resdetnodes)
        {
            // An empty list is an error here, unlike the passenger parser, which accepts an empty
            // list.
            if (resdetnodes.Count == 0)
            {
                throw new ResException("Empty services, processing stopped");
            }
            DataRow datarow;

            foreach (XmlNode resdetnode in resdetnodes)
            {
                // NewRow gives a detached row with the table's columns; it joins the table only
                // after every field is copied.
                datarow = _resdettable.NewRow();
                CopyResDetDataFromXmlToDatarow(datarow, resdetnode);
                _resdettable.Rows.Add(datarow);
            }
        }

        private void CopyResDetDataFromXmlToDatarow(DataRow datarow, XmlNode resdetnode)
		{
			// Each child element read here must exist: a missing one makes the indexer return
			// null, and the InnerText access then throws.
			datarow["resdet_Name"] = resdetnode["Name"].InnerText;

			// Dots become commas before storing, so a price of "12.50" is stored as "12,50"; the
			// brokerage gets the same treatment.
			datarow["resdet_PriceGross"] = resdetnode["Price"].InnerText.Replace(".", ",");
			datarow["resdet_Brokerage"] = resdetnode["Brokerage"].InnerText.Replace(".", ",");

			// An empty Person leaves the column at its default rather than writing an empty
			// string; Service_Type_Code below is handled the same way.
			if (resdetnode["Person"].InnerText.Length > 0)
			{
				datarow["resdet_Person"] = resdetnode["Person"].InnerText;
			}

			datarow["resdet_Amount"] = resdetnode["Amount"].InnerText;
            datarow["resdet_unittype_UniId"] = resdetnode["Amount_code"].InnerText;

			if (resdetnode["Service_Type_Code"].InnerText.Length > 0)
			{
				datarow["_resdet_ServiceTypeCode"] = resdetnode["Service_Type_Code"].InnerText;
			}
		}
		
		#endregion Methods
	}
}
