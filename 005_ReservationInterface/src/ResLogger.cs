using System.Data;
using System.Diagnostics;

namespace ReservationInterface
{
    public class ResLogger
    {
        private const string EVENTLOGFORM = "Egyéni foglalás import interfész";

        /// <summary>
        /// The reservation is the table's first row; an empty table leaves every field empty.
        /// Imports log the reservation number. All other events log the message and also write an
        /// Error entry when an EventLog is given.
        /// </summary>
        public static void Log(ReservationInterfaceEventType eventtype, DataTable restable, string message, EventLog elog)
        {
            string logicaltable = "";
            string number = "";
            string instanceid = "";
            string webnumber = "";
            string webid = "";

            if (restable != null && restable.Rows.Count > 0)
            {
                DataRow resrow = restable.Rows[0];
                number = resrow["res_Number"].ToString();
                instanceid = resrow["res_UniId"].ToString();
                webnumber = resrow["res_WebReservationNumber"].ToString();
                webid = resrow["res_WebReservationId"].ToString();
            }

            if (eventtype == ReservationInterfaceEventType.NewReservationFromWebIntegration || eventtype == ReservationInterfaceEventType.ModifyReservationFromWebIntegration)
            {
                logicaltable = number;
            }
            else
            {
                logicaltable = message;

                if (elog != null)
                {
                    elog.WriteEntry(logicaltable + "|" + instanceid + "|" + webnumber + "/" + webid, EventLogEntryType.Error);
                }
            }

            CaltaVik.Globals.WriteToLog((int)eventtype, EVENTLOGFORM, logicaltable, instanceid, webnumber + "/" + webid, "", null);
        }
    }
}
