using System;
using System.Collections;
using System.Collections.Specialized;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Web;
using System.Xml;
using CaltaVik; 

namespace ReservationInterface
{
	/// <summary>
	/// Imports the web site's reservation document and answers each of its business cases.
	/// </summary>
	public class WebReservationControl : AbstractControl
	{
        private const string RESERVATION_ID_DBFIELDNAME = "res_WebReservationId";
        private const string RESERVATION_ID_XMLFIELDNAME = "Web_Record_ID";

        private const string SQL_SELECT_RESERVATION_BY_WEB = @"SELECT res_TechId FROM istReservation WHERE res_SysActive = 1 AND res_resstat_UniId <> 6 AND res_WebReservationId = '@webid'";

		private string _xml;
		private ResModel _rm;
        private SqlConnection _conn;

        private string _reservationAnswerURL;
		private EventLog _elog;

		#region Properties

		public ResModel ResModel
		{
			get { return _rm; }
			set { _rm = value; }
		}

		#endregion

        #region Constructor

        public WebReservationControl(string xml, SqlConnection conn, string reservationAnswerURL, EventLog elog)
			: base(null)
		{
            _xml = xml;

            _conn = conn;
            _reservationAnswerURL = reservationAnswerURL;
			_elog = elog;
		}
        #endregion Constructor
        #region Private Methods

		/// <summary>
		/// Returns the TechId of a reservation with web_ID = filterdata or -1
		/// if there is no reservation with web_ID = filterdata
		/// throws exception if there are more than 1 reservations with
		/// web_ID = filterdata
		/// </summary>
		/// <param name="filterdata"></param>
		/// <returns></returns>
		private int GetReservationNu3TechId(string filterdata)
		{
			// Single quotes are doubled before substitution so that a quote in the web id stays
			// inside the SQL string literal.
			DataTable dt = Globals.ExecuteReader(SQL_SELECT_RESERVATION_BY_WEB.Replace("@webid", filterdata.Replace("'", "''")), _conn, null, true);
            
			// One row gives the existing reservation's TechId, no rows gives -1, and more than one
			// row stops this BusinessCase with a ResException.
			if (dt.Rows.Count == 1)
				return (Int32)dt.Rows[0]["res_TechId"];
			else if (dt.Rows.Count > 1)
				throw new ResException("Egynél több foglalás módosításra");

			return -1;
		}

		/// <summary>
		/// This is the main function
		/// </summary>
		/// <param name="lastexportdate"></param>
		public void Import(ref DateTime lastexportdate)
		{
            // onelevel of validation is performed here
            new ResXmlValidator().ValidateXml(_xml);

			// Load XML into a DOM object
			XmlDocument xmldoc = new XmlDocument();
			xmldoc.LoadXml(_xml);

			XmlElement root = xmldoc.DocumentElement;

			ReservationDS resds;
			bool isexistingreservation;
			ResXmlParser resparser;
			Hashtable commandparams;

			// Each BusinessCase is imported on its own. A failure in one is reported and logged,
			// and the loop goes on to the next.
			foreach (XmlNode businesscasenode in root.GetElementsByTagName("BusinessCase"))
			{
				// A fresh dataset per BusinessCase keeps rows from one case out of the next case's
				// save and return message.
				resds = new ReservationDS();

				try
				{
					// check if the BusinessCase is an existing reservation
					// if so, load data and delete Turn,Passenger and Service (Detail) tables
					// (they will be imported again from Xml)

					ResModel = new ResModel(_conn, resds);
					ResModel.Init();

					// check if reservation is already in DB
					int restechid = GetReservationNu3TechId(businesscasenode[RESERVATION_ID_XMLFIELDNAME].InnerText);

					// Must be reset on every pass, otherwise the previous case's value would leak
					// into the parser and the log entry.
					isexistingreservation = false;
				
					if (restechid != -1)
					{
						// The stored reservation is loaded first, and its children are then
						// dropped so the XML can rebuild them in full.
						ResModel.LoadReservation(restechid);

						isexistingreservation = true;

						// delete turns (passenger and detail rows are deleted implicitly, on cascade)
						ResModel.DeleteChildrenRows();
					}

					// The parser is told whether rows already exist, so it can tell an update
					// apart from a new insert.
					resparser = new ResXmlParser(resds, isexistingreservation);

					// parse all child nodes
					// check the res_date_to, it will be needed for
					// last_export_date
					lastexportdate = resparser.ParseXml(businesscasenode.OuterXml);		// returns the exportdate from XML
					
					commandparams = new Hashtable();
					commandparams.Add("command", "saveres");

                    // in case model has to retrieve the parent model, it must be passed here...
                    ResModel.DoCommand(this, commandparams);

                    // An empty message makes BuildReturnXML report Status 1 (success).
                    SendReturnMessage(resds, "", lastexportdate);

					ResLogger.Log(isexistingreservation
						? ReservationInterfaceEventType.ModifyReservationFromWebIntegration
						: ReservationInterfaceEventType.NewReservationFromWebIntegration,
						resds.istReservation, null, this._elog);

				}
				catch (Exception e)
				{
                    // The exception text becomes the message, so the return XML reports Status 2.
                    // If parsing never ran, lastexportdate still holds the caller's or the
                    // previous case's value.
                    SendReturnMessage(resds, e.ToString(), lastexportdate);
                    ResLogger.Log(ReservationInterfaceEventType.ReservationError, resds.istReservation, e.ToString(), this._elog);
				}
			}
		}

        /// <summary>
        /// Builds a returnmessage document whose children come from the first istReservation row.
        /// A case that failed before it had a row is answered with those children left empty.
        /// </summary>
        private string BuildReturnXML(ReservationDS resds, string message, DateTime lastexportdate)
        {
            XmlDocument xmldoc = new XmlDocument();
            DataRow resrow = resds.istReservation.Rows.Count > 0 ? resds.istReservation.Rows[0] : null;

            // get ROOTNAME, and create root node from rootname
            String rootname = "returnmessage";

            // build nodes
            xmldoc.InsertBefore(xmldoc.CreateNode(XmlNodeType.Element, rootname, null), null);

            // XML declaration
            xmldoc.InsertBefore(xmldoc.CreateXmlDeclaration("1.0", "UTF-8", null), (XmlNode)xmldoc.DocumentElement);

            // build return message from ReservationDS
            AppendElement(xmldoc, rootname, "Date", lastexportdate.ToString(XmlParserBase.XMLDATETIMEFORMAT_WRITE));
            // Convert.ToString turns DBNull and null into an empty string, so columns that are not
            // filled yet, or a missing row, give empty elements rather than errors.
            AppendElement(xmldoc, rootname, "Reservation_System_ID", Convert.ToString(resrow?["_Reservation_System_ID"]));
            AppendElement(xmldoc, rootname, "Web_Reservation_Number", Convert.ToString(resrow?["res_WebReservationNumber"]));
            AppendElement(xmldoc, rootname, RESERVATION_ID_XMLFIELDNAME, Convert.ToString(resrow?[RESERVATION_ID_DBFIELDNAME]));
            AppendElement(xmldoc, rootname, "NU3_Reservation_Number", Convert.ToString(resrow?["res_Number"]));
            AppendElement(xmldoc, rootname, "NU3_Reservation_Version", Convert.ToString(resrow?["res_SubNumber"]));
            AppendElement(xmldoc, rootname, "NU3_Record_ID", Convert.ToString(resrow?["res_UniId"]));
            // Status is "1" when message is empty and "2" otherwise.
            AppendElement(xmldoc, rootname, "Status", message == "" ? "1" : "2");
            AppendElement(xmldoc, rootname, "Message", message);

            return xmldoc.InnerXml;
        }

		/// <summary>
		/// doc[rootname][tagname] finds the first child with that name. A duplicate tagname would
		/// therefore fill the earlier element and leave the new one empty.
		/// </summary>
		private void AppendElement(XmlDocument doc, String rootname, String tagname, String tagvalue)
        {
            // create node
			doc[rootname].AppendChild(doc.CreateNode(XmlNodeType.Element, tagname, null));

            // load it with data
            doc[rootname][tagname].InnerText = tagvalue;
        }

        private void SendReturnMessage(ReservationDS resds, string message, DateTime lastexportdate)
        {
            // if no URLs have been provided, do not try to send such message
            if (_reservationAnswerURL.Length == 0) return;

            // try to send a return message
            // fault tolerant: even if an exception occurs here, the reservation will be
            // imported in the system, so we can NOT throw an exception....
            try
            {
                WebClientForXml wc = new WebClientForXml(_reservationAnswerURL);
                wc.Send(BuildReturnXML(resds, message, lastexportdate), new StringDictionary());
            }
            catch(Exception e)
            {
                // Send failures are only logged and never rethrown. Throwing would reach Import's
                // catch and report the case as failed after it had already been saved.
                ResLogger.Log(ReservationInterfaceEventType.ReservationError, resds.istReservation, "(SendReturnMessage): " + e.ToString(), this._elog);
            }
        }

        #endregion Private Methods
	}
}
