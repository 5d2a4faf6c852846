/*
 * Stores the passengers of a reservation as a child of a parent reservation model. Init sets up
 * stored procedures to select passengers by reservation, insert them and delete them, plus a text
 * query for filtered loads. Save first marks one passenger as the main one. It then copies the
 * parent reservation's key into every passenger row and checks that all of those keys are set.
 * Only after that does it hand over to the base save.
 */
using System;
using System.Linq;
using System.Data.SqlClient;
using System.Data;

namespace ReservationInterface
{
    public class ResPassModel : ReservationInterfaceBaseModel
    {

        /// <summary>
        /// No center table is passed; the parent model is what ReSetForeignKeys reads to find the
        /// reservation key.
        /// </summary>
        public ResPassModel(SqlConnection conn, ReservationDS resds, ReservationInterfaceBaseModel parent)
            : base(conn, null, parent)
        {
            Table = resds.istReservationPassenger;
        }

        public override void Init()
        {
            base.Init();
            #region DataAdapter stuff

            DataAdapter.SelectCommand = new SqlCommand();
            DataAdapter.SelectCommand.CommandText = "[mwReservationPassengerSP_Select]";
            DataAdapter.SelectCommand.CommandType = CommandType.StoredProcedure;
            DataAdapter.SelectCommand.Connection = Connection;
            DataAdapter.SelectCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, false, 0, 0, "", DataRowVersion.Current, null));
            // This parameter has no source column, so its value must be set on the command before
            // a select runs.
            DataAdapter.SelectCommand.Parameters.Add(new SqlParameter("@respass_res_TechId", SqlDbType.Int, 4));


            DataAdapter.InsertCommand = new SqlCommand();
            DataAdapter.InsertCommand.CommandText = "[mwReservationPassengerSP_Insert]";
            DataAdapter.InsertCommand.CommandType = CommandType.StoredProcedure;
            DataAdapter.InsertCommand.Connection = Connection;
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, false, 0, 0, "", DataRowVersion.Current, null));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@respass_pass_TechId", SqlDbType.Int, 4, "respass_pass_TechId"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@respass_res_TechId", SqlDbType.Int, 4, "respass_res_TechId"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@respass_Name", SqlDbType.NVarChar, 100, "respass_Name"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@respass_DateOfBirth", SqlDbType.DateTime, 8, "respass_DateOfBirth"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@respass_Main", SqlDbType.Bit, 1, "respass_Main"));

            DataAdapter.DeleteCommand = new SqlCommand();
            DataAdapter.DeleteCommand.CommandText = "[istReservationPassengerSP_Delete]";
            DataAdapter.DeleteCommand.CommandType = CommandType.StoredProcedure;
            DataAdapter.DeleteCommand.Connection = Connection;
            DataAdapter.DeleteCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue,
                false, ((System.Byte)(0)), ((System.Byte)(0)), "", DataRowVersion.Current, null));
            // The Original row version is used so a deleted row is found by the key it was loaded
            // with.
            DataAdapter.DeleteCommand.Parameters.Add(new SqlParameter("@Original_respass_UniId", SqlDbType.Int, 4, ParameterDirection.Input,
                false, ((System.Byte)(0)), ((System.Byte)(0)), "respass_UniId", DataRowVersion.Original, null));
        

            FilterDataAdapter.SelectCommand = new SqlCommand();
            // Only active passengers (respass_SysActive = 1) are loaded by filtered loads.
            FilterDataAdapter.SelectCommand.CommandText = "select @columns from istReservationPassenger where respass_SysActive = 1 AND @filters order by @sort";
            FilterDataAdapter.SelectCommand.CommandType = CommandType.Text;
            FilterDataAdapter.SelectCommand.Connection = Connection;
            #endregion
        }
        /// <summary>
        /// Marks the current row with the highest respass_UniId as main and leaves the other rows'
        /// flags as they are. Example: ids 5 and 7 mean row 7 gets respass_Main = true. An empty
        /// table does nothing.
        /// </summary>
        private void SetMainPassenger()
        {
            if(Table.Select("", "respass_UniId DESC", DataViewRowState.CurrentRows).Length > 0)
            {
                Table.Select("", "respass_UniId DESC", DataViewRowState.CurrentRows)[0]["respass_Main"] = true;
            }

        }

        public override void Save()
        {
            // The order matters. Keys are copied from the parent before they are checked, so the
            // check sees the parent's id. A key of -1 or below stops the save with a ResException.
            SetMainPassenger();
            ReSetForeignKeys();
            ExamineForeignKeys("respass_res_TechId", "Hiba a foglalás-utas kötésben");
            base.Save();
        }
    }
}
