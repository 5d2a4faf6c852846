/*
 * Maps a reservation's service rows to stored procedures and prepares them for saving. Init wires
 * the select, insert and delete procedures plus a text query for filtered reads.
 * SetFieldsFromParentRow fills each row's stored type code and the center's general profit. Save
 * copies the turn's key into every row, checks the reservation and turn links, then lets the base
 * class write the rows. The turn model must already be saved, because Save reads the turn row's
 * key at that moment.
 */
using System;
using System.Data;
using System.Data.SqlClient;

namespace ReservationInterface
{
    /// <summary>
    /// Service (detail) rows of a reservation. Each belongs to the reservation and to its turn,
    /// whose model is saved before this one.
    /// </summary>
    public class ResDetModel : ReservationInterfaceBaseModel
    {
        /// <summary>
        /// The turn model whose first current row supplies the key that every service row is tied
        /// to.
        /// </summary>
        private ResTurnModel _resturn;

        public ResDetModel(SqlConnection conn, ReservationDS resds, DataTable centerTable, ResTurnModel resturn, ReservationInterfaceBaseModel parent)
            : base(conn, centerTable, parent)
        {
            Table = resds.istReservationDetail;
            _resturn = resturn;
        }

        public override void Init()
        {
            // DataAdapter, FilterDataAdapter and Connection come from the base class, and
            // base.Init runs before the commands below are assigned to them.
            base.Init();

            DataAdapter.SelectCommand = new SqlCommand();
            DataAdapter.SelectCommand.CommandText = "[istReservationDetailSP_Select]";
            DataAdapter.SelectCommand.CommandType = CommandType.StoredProcedure;
            DataAdapter.SelectCommand.Connection = Connection;
            DataAdapter.SelectCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, false, 0, 0, "", DataRowVersion.Current, null));
            DataAdapter.SelectCommand.Parameters.Add(new SqlParameter("@resdet_res_TechId", SqlDbType.Int, 4));

            DataAdapter.InsertCommand = new SqlCommand();
            DataAdapter.InsertCommand.CommandText = "[istReservationDetailSP_Insert]";
            DataAdapter.InsertCommand.CommandType = CommandType.StoredProcedure;
            DataAdapter.InsertCommand.Connection = Connection;
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, false, 0, 0, "", DataRowVersion.Current, null));
            // Each insert parameter is bound to its column by name, so the adapter reads the value
            // from the row being inserted; the resdet_UniId key is not sent.
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resdet_res_TechId", SqlDbType.Int, 4, "resdet_res_TechId"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resdet_resturn_UniId", SqlDbType.Int, 4, "resdet_resturn_UniId"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resdet_Name", SqlDbType.NVarChar, 100, "resdet_Name"));
            // Money columns go out as decimal with precision 12 and scale 2.
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resdet_PriceGross", SqlDbType.Decimal, 9, ParameterDirection.Input, false, 12, 2, "resdet_PriceGross", DataRowVersion.Current, null));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resdet_Brokerage", SqlDbType.Decimal, 9, ParameterDirection.Input, false, 12, 2, "resdet_Brokerage", DataRowVersion.Current, null));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resdet_Person", SqlDbType.Int, 4, "resdet_Person"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resdet_Amount", SqlDbType.Int, 4, "resdet_Amount"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resdet_unittype_UniId", SqlDbType.Int, 4, "resdet_unittype_UniId"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resdet_ServiceTypeCode", SqlDbType.NVarChar, 1, "resdet_ServiceTypeCode"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resdet_GeneralProfit", SqlDbType.Decimal, 9, ParameterDirection.Input, false, 12, 2, "resdet_GeneralProfit", DataRowVersion.Current, null));

            DataAdapter.DeleteCommand = new SqlCommand();
            DataAdapter.DeleteCommand.CommandText = "[istReservationDetailSP_Delete]";
            DataAdapter.DeleteCommand.CommandType = CommandType.StoredProcedure;
            DataAdapter.DeleteCommand.Connection = Connection;
            DataAdapter.DeleteCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, false, 0, 0, "", DataRowVersion.Current, null));
            // Delete binds the key's Original version, so the row is found by the key it was
            // loaded with even if the current value changed.
            DataAdapter.DeleteCommand.Parameters.Add(new SqlParameter("@Original_resdet_UniId", SqlDbType.Int, 4, ParameterDirection.Input, false, 0, 0, "resdet_UniId", DataRowVersion.Original, null));

            FilterDataAdapter.SelectCommand = new SqlCommand();
            // Unlike the passenger-turn query, this one reads only rows with resdet_SysActive = 1.
            // @columns, @filters and @sort are written into the text and are not added as
            // parameters.
            FilterDataAdapter.SelectCommand.CommandText = "select @columns from istReservationDetail where resdet_SysActive = 1 AND @filters order by @sort";
            FilterDataAdapter.SelectCommand.CommandType = CommandType.Text;
            FilterDataAdapter.SelectCommand.Connection = Connection;
        }

        /// <summary>
        /// A service without a type code counts as "other"; each gets the center's general profit.
        /// </summary>
        public override void SetFieldsFromParentRow(DataRow parentRow)
        {
            foreach (DataRow datarow in TableCurrentRows)
            {
                // DBNull is not a string, so a service whose raw code was never filled gets
                // ServiceTypeCode.Other. In the tests, a service sent with an empty code is stored
                // as 9.
                datarow["resdet_ServiceTypeCode"] = datarow["_resdet_ServiceTypeCode"] is string ? datarow["_resdet_ServiceTypeCode"] : ServiceTypeCode.Other;
                // Needs at least one row in the center table, and every service gets the same
                // value from its first row.
                datarow["resdet_GeneralProfit"] = centerTable.Rows[0]["center_GeneralProfit"];
            }
        }

        /// <summary>
        /// The turn is saved by then, so each service is tied to it before the keys are checked.
        /// </summary>
        public override void Save()
        {
            foreach (DataRow datarow in TableCurrentRows)
            {
                // All services point at the turn's first current row, so the turn must be saved
                // before this runs for that row to hold its saved key instead of the -1 default.
                datarow["resdet_resturn_UniId"] = _resturn.TableCurrentRows[0]["resturn_UniId"];
            }
            ReSetForeignKeys();
            // Each link is checked on its own with its own message, and only then does base.Save
            // write the rows.
            ExamineForeignKeys("resdet_res_TechId", "Hiba a foglalás-szolgáltatás kötésben");
            ExamineForeignKeys("resdet_resturn_UniId", "Hiba a szolgáltatás-turnus kötésben");
            base.Save();
        }
    }
}
