/*
 * Builds one log record for a cash-receipt import or export event and passes it to
 * CaltaVik.Globals.WriteToLog. The receipt row is optional: its number, id, bank receipt number
 * and web receipt id fill the text fields, and without a row they stay empty. On a success event
 * the receipt number goes in the first slot. On any other event the message takes that slot, and
 * the same text also goes to the Windows event log as an error when one is supplied.
 */
using System.Data;
using System.Diagnostics;

namespace ReservationInterface
{
    public class CashRecLogger
    {
        private const string EVENTLOGFORM = "Egyéni foglalás fizetés import interfész";

        public static void Log(ReservationInterfaceEventType eventtype, DataRow cashrecrow, string message, EventLog elog)
        {
            string logicaltable = "";
            string instanceid = "";
            string instanceid2 = "";
            string number = "";
            string instanceiddesc = "";
            string instanceiddesc2 = "";
            string instanceidremark = "";

            if (cashrecrow != null)
            {
                number = cashrecrow["cashrec_Number"].ToString();
                instanceiddesc = cashrecrow["cashrec_UniId"].ToString();
                instanceiddesc2 = cashrecrow["cashrec_BankReceiptNumber"].ToString();
                instanceidremark = cashrecrow["cashrec_WebCashReceiptId"].ToString();
            }

            if (eventtype == ReservationInterfaceEventType.CashReceiptImportSuccess || eventtype == ReservationInterfaceEventType.CashReceiptExportSuccess)
            {
                logicaltable = number;
                instanceid = instanceiddesc;
                // With no row, both parts are empty, so the second id becomes just "/".
                instanceid2 = instanceiddesc2 + "/" + instanceidremark;
            }
            else
            {
                logicaltable = message;
                instanceid = instanceiddesc;
                instanceid2 = instanceiddesc2 + "/" + instanceidremark;

                if (elog != null)
                {
                    // The three parts are joined with "|" into one entry, for example "Pénztár nem
                    // található...|12|B-77/W-5".
                    elog.WriteEntry(logicaltable + "|" + instanceid + "|" + instanceid2, EventLogEntryType.Error);
                }
            }

            CaltaVik.Globals.WriteToLog((int)eventtype, EVENTLOGFORM, logicaltable, instanceid, instanceid2, "", null);
        }

    }

}
