/*
 * Turns passenger XML nodes into rows of the dataset's passenger table, one row per node. Unlike
 * the detail parser, an empty list simply adds no rows.
 */
using System.Data;
using System.Xml;

namespace ReservationInterface
{
	/// <summary>
	/// Summary description for ResPassXmlParser.
	/// </summary>
	public class ResPassXmlParser : XmlParserBase
	{
        private ReservationDS.istReservationPassengerDataTable _respasstable;

		#region Constructor

        public ResPassXmlParser(ReservationDS resds)
		{
            _respasstable = resds.istReservationPassenger;
		}
		#endregion

		#region Methods

        public void ParseXml(XmlNodeList respassnodes)
		{
			DataRow datarow;

            foreach(XmlNode respassnode in respassnodes)
			{
                datarow = _respasstable.NewRow();
                CopyResPassDataFromXmlToDatarow(datarow, respassnode);
                _respasstable.Rows.Add(datarow);
			}
		}

        private void CopyResPassDataFromXmlToDatarow(DataRow datarow, XmlNode respassnode)
		{
			// Name must be present as an element; a missing one makes the indexer return null, and
			// the InnerText access then throws.
			datarow["respass_Name"] = respassnode["Name"].InnerText;

            // An empty DateOfBirth leaves the column unset. A filled one is converted by the base
            // helper using the read format.
            if (respassnode["DateOfBirth"].InnerText.Length > 0)
            {
                datarow["respass_DateOfBirth"] = GetDateFromString(respassnode["DateOfBirth"].InnerText, XmlParserBase.XMLDATEFORMAT_READ);
            }
		}

        #endregion Methods
	}
}
