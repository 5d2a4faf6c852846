/*
 * Imports one web cash receipt that has already been parsed into the CashReceiptDS table. The
 * constructor loads the web-enabled cash registers with their currency names. DoCommand first
 * rejects a web receipt id that is already in the database. It then fills in the register,
 * currency, reservation, import user and office keys on every current row. Only when the
 * "savecashreceipt" command is given does it save, inside a transaction, through the insert stored
 * procedure set up in Init.
 */
using System;
using System.Linq;
using System.Data.SqlClient;
using System.Data;
using System.Collections;
using System.Text;

namespace ReservationInterface
{
    public class CashReceiptModel : ReservationInterfaceBaseModel
    {
        /// <summary>
        /// SetFields matches these registers by currency name, so each currency needs exactly one
        /// register with both flags set to 1.
        /// </summary>
        private const string SQL_SELECT_CASHREGISTER = "SELECT cashreg_UniId, cashreg_curr_UniId, curr_Name " +
            "FROM istCashRegister INNER JOIN istCurrency ON cashreg_curr_UniId = curr_UniId WHERE cashreg_Web = 1 AND cashreg_InOut = 1 ";

        private DataTable cashregisterTable = new DataTable();

        private CashReceiptDS cashrecds;

        /// <summary>
        /// The placeholder sits inside quotes and is replaced as plain text, so callers must double
        /// any single quotes first. NOT LIKE '' makes an empty id match nothing.
        /// </summary>
        private const string SQL_SELECT_RESERVATION = "SELECT res_TechId FROM istReservation " +
            "WHERE res_SysActive = 1 AND res_WebReservationId NOT LIKE '' AND res_WebReservationId = '@WebReservationId' ";

        /// <summary>
        /// Uses the same text substitution as above; a count above zero means this web receipt id
        /// was already imported.
        /// </summary>
        private const string SQL_SELECT_CASHREC_BY_WEBID = "SELECT COUNT(*) FROM istCashReceipt " +
            "WHERE cashrec_WebCashReceiptId NOT LIKE '' AND cashrec_WebCashReceiptId = '@WebCashReceiptId'";

        public CashReceiptModel(SqlConnection conn, CashReceiptDS crds)
            : base(conn)
        {
            cashrecds = crds;

            Table = cashrecds.istCashReceipt;

            // The registers are read once, when the model is built; later changes in the database
            // are not seen by this instance.
            FillAssistantTable(SQL_SELECT_CASHREGISTER, cashregisterTable);
        }

        public override void Init()
        {
            base.Init();
            #region DataAdapter stuff


            DataAdapter.InsertCommand = new SqlCommand();
            DataAdapter.InsertCommand.CommandText = "[mwCashreceiptSP_Insert]";
            DataAdapter.InsertCommand.CommandType = CommandType.StoredProcedure;
            DataAdapter.InsertCommand.Connection = Connection;
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, false, 0, 0, "", DataRowVersion.Current, null));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@cashrec_cashreg_UniId", SqlDbType.Int, 4, "cashrec_cashreg_UniId"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@cashrec_office_TechId", SqlDbType.Int, 4, "cashrec_office_TechId"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@cashrec_user_TechId", SqlDbType.Int, 4, "cashrec_user_TechId"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@cashrec_res_TechId", SqlDbType.Int, 4, "cashrec_res_TechId"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@cashrec_Name", SqlDbType.NVarChar, 50, "cashrec_Name"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@cashrec_curr_UniId", SqlDbType.Int, 4, "cashrec_curr_UniId"));
            // The decimal parameter has precision 12 and scale 2, so sums are sent with two
            // decimal places.
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@cashrec_PriceSum", SqlDbType.Decimal, 9, ParameterDirection.Input,
                false, ((System.Byte)(12)), ((System.Byte)(2)), "cashrec_PriceSum", DataRowVersion.Current, null));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@cashrec_BankReceiptNumber", SqlDbType.NVarChar, 50, "cashrec_BankReceiptNumber"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@cashrec_BankReceiptDate", SqlDbType.DateTime, 4, "cashrec_BankReceiptDate"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@cashrec_WebCashReceiptId", SqlDbType.NVarChar, 50, "cashrec_WebCashReceiptId"));


            FilterDataAdapter.SelectCommand = new SqlCommand();
            // The @columns, @filters and @sort tokens stand where SQL allows no parameters, so
            // they are text to be replaced, not SqlParameters.
            FilterDataAdapter.SelectCommand.CommandText = "select @columns from istCashReceipt where @filters order by @sort";
            FilterDataAdapter.SelectCommand.CommandType = CommandType.Text;
            FilterDataAdapter.SelectCommand.Connection = Connection;
            #endregion
        }

        private void LoadCashReceipt()
        {
            // Only the first row is checked, and the table must hold at least one row or this line
            // throws. Example: the id O'Neil becomes O''Neil for the SQL text.
            string cashrecID = (string)cashrecds.istCashReceipt.Rows[0]["cashrec_WebCashReceiptId"];
            string escapedCashrecID = cashrecID.Replace("'", "''");

            // A duplicate clears the dataset, loads the receipt that is already stored and then
            // throws, so the caller gets the stored row together with the error.
            if ((int)CaltaVik.Globals.ExecuteScalar(SQL_SELECT_CASHREC_BY_WEBID.Replace("@WebCashReceiptId", escapedCashrecID), Connection, false, -1) > 0)
            {
                ClearModelAndChildrenTables();
                FilteredLoad("cashrec_WebCashReceiptId='" + escapedCashrecID + "'", "", null);
                throw new ResException("Web_CashReceipt_ID:" + cashrecID + " már beolvasva.");

            }
        }

        private void SetFields()
        {
            foreach (DataRow datarow in TableCurrentRows)
            {
                // Escaping keeps wildcard characters in a currency name literal. No matching
                // register, or more than one, throws a ResException.
                DataRow drCashRegister = GetDataRowFromAssistantTable("curr_Name LIKE '" + EscapeFilterLikeValue((string)datarow["_curr_Name"]) + "'",
                    cashregisterTable, "Pénztár nem található: Web_CashReceipt_ID " + (string)datarow["cashrec_WebCashReceiptId"]);

                datarow["cashrec_cashreg_UniId"] = drCashRegister["cashreg_UniId"];
                datarow["cashrec_curr_UniId"] = drCashRegister["cashreg_curr_UniId"];

                // The default is 0, so an unknown web reservation id stores 0 instead of throwing.
                datarow["cashrec_res_TechId"] = GetKeyFromDatabase(SQL_SELECT_RESERVATION.Replace("@WebReservationId", ((string)datarow["_res_WebReservationId"]).Replace("'", "''")), "res_TechId", "", 0);
                datarow["cashrec_user_TechId"] = ImportUserTechId;
                datarow["cashrec_office_TechId"] = ImportOfficeTechId;
            }

        }

        /// <summary>
        /// Prepares text for a DataTable.Select LIKE filter. The wildcards * and % and the brackets
        /// are wrapped in brackets so they match literally, and quotes are doubled. Example: a*b'c
        /// becomes a[*]b''c.
        /// </summary>
        private static string EscapeFilterLikeValue(string value)
        {
            StringBuilder sb = new StringBuilder(value.Length);
            foreach (char c in value)
            {
                if (c == '*' || c == '%' || c == '[' || c == ']')
                    sb.Append('[').Append(c).Append(']');
                else if (c == '\'')
                    sb.Append("''");
                else
                    sb.Append(c);
            }
            return sb.ToString();
        }

        public override object DoCommand(object Sender, Hashtable Args)
        {
            // The duplicate check runs before the lookups, so an already-imported receipt fails
            // before any key is resolved.
            LoadCashReceipt();
            SetFields();

            if (Args.Contains("command") && (string)Args["command"] == "savecashreceipt")
            {
                // The transaction is opened only for the save command, and the connection is
                // closed in finally whether or not Save succeeds.
                BeginTransaction();
                try
                {
                    Save();
                    Commit();
                }
                catch
                {
                    throw;
                }
                finally
                {
                    Connection.Close();
                }
            }

            // The base handler runs on every path that did not throw, including when the command
            // was not a save.
            return base.DoCommand(Sender, Args);
        }

    }
}
