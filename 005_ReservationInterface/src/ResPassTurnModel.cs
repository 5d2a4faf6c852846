/*
 * Builds and saves the links between a reservation's passengers and its turn.
 * SetFieldsFromParentRow adds one empty row per current passenger row. Save fills each row by
 * position with the matching passenger's key and the turn's key, checks all three links, then lets
 * the base class write. Both the turn model and the passenger model must be saved before Save
 * runs, since it reads their keys at that moment.
 */
using System.Data;
using System.Data.SqlClient;

namespace ReservationInterface
{
    /// <summary>
    /// Ties each passenger of a reservation to its turn: one row per passenger. The turn and
    /// passenger models are saved before this one, so their keys are known when it saves.
    /// </summary>
    public class ResPassTurnModel : ReservationInterfaceBaseModel
    {
        private ResTurnModel _resturn;
        /// <summary>
        /// Source of both the number of rows and, by index, each row's passenger key.
        /// </summary>
        private ResPassModel _respass;

        public ResPassTurnModel(SqlConnection conn, ReservationDS resds, ReservationInterfaceBaseModel parent, ResTurnModel resturn, ResPassModel respass)
            : base(conn, null, parent)
        {
            Table = resds.istReservationPassengerTurn;
            _resturn = resturn;
            _respass = respass;
        }

        public override void Init()
        {
            base.Init();

            DataAdapter.SelectCommand = new SqlCommand();
            DataAdapter.SelectCommand.CommandText = "[istReservationPassengerTurnSP_Select]";
            DataAdapter.SelectCommand.CommandType = CommandType.StoredProcedure;
            DataAdapter.SelectCommand.Connection = Connection;
            DataAdapter.SelectCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, false, 0, 0, "", DataRowVersion.Current, null));
            DataAdapter.SelectCommand.Parameters.Add(new SqlParameter("@respassturn_res_TechId", SqlDbType.Int, 4));

            DataAdapter.InsertCommand = new SqlCommand();
            DataAdapter.InsertCommand.CommandText = "[istReservationPassengerTurnSP_Insert]";
            DataAdapter.InsertCommand.CommandType = CommandType.StoredProcedure;
            DataAdapter.InsertCommand.Connection = Connection;
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, false, 0, 0, "", DataRowVersion.Current, null));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@respassturn_res_TechId", SqlDbType.Int, 4, "respassturn_res_TechId"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@respassturn_resturn_UniId", SqlDbType.Int, 4, "respassturn_resturn_UniId"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@respassturn_respass_UniId", SqlDbType.Int, 4, "respassturn_respass_UniId"));

            DataAdapter.DeleteCommand = new SqlCommand();
            DataAdapter.DeleteCommand.CommandText = "[istReservationPassengerTurnSP_Delete]";
            DataAdapter.DeleteCommand.CommandType = CommandType.StoredProcedure;
            DataAdapter.DeleteCommand.Connection = Connection;
            DataAdapter.DeleteCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, false, 0, 0, "", DataRowVersion.Current, null));
            // Uses the Original row version, so a delete targets the key the row was loaded with.
            DataAdapter.DeleteCommand.Parameters.Add(new SqlParameter("@Original_respassturn_UniId", SqlDbType.Int, 4, ParameterDirection.Input, false, 0, 0, "respassturn_UniId", DataRowVersion.Original, null));

            FilterDataAdapter.SelectCommand = new SqlCommand();
            // Has no SysActive condition, so filtered reads return inactive rows too.
            FilterDataAdapter.SelectCommand.CommandText = "select @columns from istReservationPassengerTurn where @filters order by @sort";
            FilterDataAdapter.SelectCommand.CommandType = CommandType.Text;
            FilterDataAdapter.SelectCommand.Connection = Connection;
        }

        /// <summary>
        /// Adds one row for each passenger of the reservation.
        /// </summary>
        public override void SetFieldsFromParentRow(DataRow parentRow)
        {
            foreach (DataRow passenger in _respass.TableCurrentRows)
            {
                // The new rows keep the -1 defaults for all three links until Save runs. Two
                // passengers give two rows, which the tests count in the database.
                Table.Rows.Add(Table.NewRow());
            }
        }

        /// <summary>
        /// The n-th row takes the n-th passenger's saved key and the turn's.
        /// </summary>
        public override void Save()
        {
            DataRow[] passengers = _respass.TableCurrentRows;
            DataRow[] rows = TableCurrentRows;
            // Row i takes passenger i, so both arrays must list their rows in the same order and
            // passengers needs at least as many entries as rows. With two passengers, row 0 gets
            // the first passenger's respass_UniId and row 1 the second's, and both rows get the
            // same turn key.
            for (int i = 0; i < rows.Length; i++)
            {
                rows[i]["respassturn_respass_UniId"] = passengers[i]["respass_UniId"];
                rows[i]["respassturn_resturn_UniId"] = _resturn.TableCurrentRows[0]["resturn_UniId"];
            }
            // Links are refreshed and then checked one by one, each with its own message, before
            // base.Save writes anything.
            ReSetForeignKeys();
            ExamineForeignKeys("respassturn_res_TechId", "Hiba a foglalás-utas-turnus kötésben");
            ExamineForeignKeys("respassturn_resturn_UniId", "Hiba az utas-turnus kötésben");
            ExamineForeignKeys("respassturn_respass_UniId", "Hiba a turnus-utas kötésben");
            base.Save();
        }
    }
}
