/*
 * Data model for a reservation's turns: it binds the dataset's turn table to stored procedures for
 * select, insert and delete, and to a text query for filtered reads of active turns. When given a
 * parent reservation row, it adds a single default turn covering that reservation's date range.
 * Save checks the link to the reservation before handing over to the base save. Init has to run
 * before the adapters are used, because the commands are created there.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using CaltaVik; 

namespace ReservationInterface
{
	/// <summary>
	/// Summary description for ResTurnModel.
	/// </summary>
	
	#region ResTurnModel
	
	public class ResTurnModel : ReservationInterfaceBaseModel
	{
		#region Constructor

		/// <summary>
		/// The table comes from the given dataset rather than being created here, so the model
		/// saves whatever turn rows that dataset holds.
		/// </summary>
		public ResTurnModel(SqlConnection conn, ReservationDS resds, ReservationInterfaceBaseModel parent)
            : base(conn, null, parent)
        {
            this.Table = resds.istReservationTurn;
        }
		#endregion

		#region Init

		public override void Init()
		{
			// Base initialisation runs before the adapter commands below are set up.
			base.Init();

			#region DataAdapter commands

			// 
			// SelectCommand
			// 
			DataAdapter.SelectCommand = new SqlCommand();
			DataAdapter.SelectCommand.CommandText = "[istReservationTurnSP_Select]";
			DataAdapter.SelectCommand.CommandType = CommandType.StoredProcedure;
			DataAdapter.SelectCommand.Connection = this.Connection;
			DataAdapter.SelectCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, false, ((System.Byte)(0)), ((System.Byte)(0)), "", DataRowVersion.Current, null));
			// This parameter has no source column, so its value has to be set on the command
			// before the adapter fills the table.
			DataAdapter.SelectCommand.Parameters.Add(new SqlParameter("@resturn_res_TechId", SqlDbType.Int, 4));

			// 
			// InsertCommand
			// 
			DataAdapter.InsertCommand = new SqlCommand();
			DataAdapter.InsertCommand.CommandText = "[istReservationTurnSP_Insert]";
			DataAdapter.InsertCommand.CommandType = CommandType.StoredProcedure;
			DataAdapter.InsertCommand.Connection = this.Connection;
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, false, Convert.ToByte(0), Convert.ToByte(0), "", DataRowVersion.Current, null));
			// Each insert parameter takes its value from the named column of the row being
			// inserted.
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resturn_res_TechId", SqlDbType.Int, 4, "resturn_res_TechId"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resturn_Name", SqlDbType.NVarChar, 50, "resturn_Name"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resturn_DateFrom", SqlDbType.DateTime, 4, "resturn_DateFrom"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resturn_DateTo", SqlDbType.DateTime, 4, "resturn_DateTo"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resturn_SysActive", SqlDbType.Bit, 1, "resturn_SysActive"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resturn_HeadCount", SqlDbType.Int, 4, "resturn_HeadCount"));

			// 
			// DeleteCommand
			// 
			DataAdapter.DeleteCommand = new SqlCommand();
			DataAdapter.DeleteCommand.CommandText = "[istReservationTurnSP_Delete]";
			DataAdapter.DeleteCommand.CommandType = CommandType.StoredProcedure;
			DataAdapter.DeleteCommand.Connection = this.Connection;
			DataAdapter.DeleteCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, false, Convert.ToByte(0), Convert.ToByte(0), "", DataRowVersion.Current, null));
			// The key is read from the Original row version, so a deleted row is removed by the
			// UniId it had when it was loaded.
			DataAdapter.DeleteCommand.Parameters.Add(new SqlParameter("@Original_resturn_UniId", SqlDbType.Int, 4, ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "resturn_UniId", DataRowVersion.Original, null));

			#endregion DataAdapter commands

			#region FilterDataAdapter

			// 
			// SelectCommand
			// 
			FilterDataAdapter.SelectCommand = new SqlCommand();
			// Only active turns are selected. @columns, @filters and @sort appear in the text as
			// tokens; they are not added as SqlParameters.
			FilterDataAdapter.SelectCommand.CommandText = "select @columns from istReservationTurn where resturn_SysActive = 1 AND @filters order by @sort";
			FilterDataAdapter.SelectCommand.CommandType = CommandType.Text;
			FilterDataAdapter.SelectCommand.Connection = this.Connection;

			#endregion FilterDataAdapter
		}
		
		#endregion Init

		#region SetFieldsFromParentRow
		
		public override void SetFieldsFromParentRow(DataRow parentRow)
		{
			ReservationDS.istReservationTurnDataTable dt = (ReservationDS.istReservationTurnDataTable)Table;
			// Each call adds one new turn row, so calling it twice yields two turns.
			ReservationDS.istReservationTurnRow turnrow = dt.NewistReservationTurnRow();
			SetTurnRow(turnrow, parentRow);
			dt.AddistReservationTurnRow(turnrow);
		}

		#endregion SetFieldsFromParentRow

		#region SetTurnRow

		private void SetTurnRow(ReservationDS.istReservationTurnRow turnrow, DataRow parentRow)
		{
			// With a parent row whose res_DateFrom is D1 and res_DateTo is D2, this yields one
			// active turn named "1. turnus" from D1 to D2 with head count 0. The casts throw if
			// either parent date is DBNull.
			turnrow.resturn_SysActive = true;
			turnrow.resturn_Name = "1. turnus";
			turnrow.resturn_DateFrom = (DateTime)parentRow["res_DateFrom"];
			turnrow.resturn_DateTo = (DateTime)parentRow["res_DateTo"];
			turnrow.resturn_HeadCount = 0;
		}

		#endregion SetTurnRow
		
		public override void Save()
		{
			// The foreign keys are reset and then examined on resturn_res_TechId, with the given
			// text as the error message. Both steps happen before base.Save writes anything.
			ReSetForeignKeys();
			ExamineForeignKeys("resturn_res_TechId", "Hiba a foglalás-turnus kötésben");

			base.Save();
		}
    }
    #endregion ResTurnModel
}
