/*
 * Holds one web payment as a single-table dataset. Integer key columns for the register, office,
 * user, reservation and currency sit beside the web ids and the currency name they are filled
 * from. Every column starts as DBNull.
 */
using System;
using System.Data;
using System.Globalization;

namespace ReservationInterface
{
    /// <summary>
    /// A web payment: istCashReceipt with the reservation's web id and the currency's name, which
    /// CashReceiptModel turns into keys.
    /// </summary>
    public class CashReceiptDS : DataSet
    {
        public CashReceiptDS() : base("CashReceiptDS")
        {
            // The parser puts "1234,50"-style text into cashrec_PriceSum.
            Locale = new CultureInfo("hu-HU");
            Tables.Add(istCashReceipt = new istCashReceiptDataTable());
        }

        public istCashReceiptDataTable istCashReceipt { get; private set; }

        public class istCashReceiptDataTable : DataTable
        {
            public istCashReceiptDataTable() : base("istCashReceipt")
            {
                // Shares ReservationDS's negative auto-number, so the parsed row gets -1 as its
                // key before it is saved.
                ReservationDS.Key(this, "cashrec_UniId");
                ReservationDS.Columns(this, typeof(int), null, "cashrec_cashreg_UniId", "cashrec_office_TechId", "cashrec_user_TechId",
                    "cashrec_res_TechId", "cashrec_curr_UniId");
                ReservationDS.Columns(this, typeof(string), null, "cashrec_Number", "cashrec_Name", "cashrec_BankReceiptNumber",
                    "cashrec_WebCashReceiptId", "_res_WebReservationId", "_curr_Name");
                ReservationDS.Columns(this, typeof(decimal), null, "cashrec_PriceSum");
                ReservationDS.Columns(this, typeof(DateTime), null, "cashrec_BankReceiptDate");
            }

            /// <summary>
            /// Lets Clone and Copy produce this typed table rather than a plain DataTable.
            /// </summary>
            protected override DataTable CreateInstance()
            {
                return new istCashReceiptDataTable();
            }
        }
    }
}
