/*
 * Defines the typed tables that one web reservation is read into and saved from, plus two helpers
 * that build their columns. Key makes a negative auto-number column, and Columns adds several
 * same-typed columns with a shared default. The table classes call both helpers in their
 * constructors, and each table overrides CreateInstance so that copies keep their type. Only the
 * turn table has a typed row class, which it creates through NewRowFromBuilder and GetRowType. The
 * position-number option table is nested here but is not among the five tables the constructor
 * adds.
 */
using System;
using System.Data;
using System.Globalization;

namespace ReservationInterface
{
    /// <summary>
    /// A web reservation as the parsers read it and the models save it: the reservation, its turns,
    /// services (details), passengers and the passengers' turns. Columns whose name starts with "_"
    /// hold what the web sends and the models turn into keys. Keys of rows not saved yet count down
    /// from -1; foreign keys start at -1, which the models read as "not set".
    /// </summary>
    public class ReservationDS : DataSet
    {
        public ReservationDS() : base("ReservationDS")
        {
            // The parsers put "12,50"-style text into decimal columns.
            Locale = new CultureInfo("hu-HU");
            // The models reach these tables through the typed properties below; for example, the
            // service model binds to istReservationDetail.
            Tables.Add(istReservation = new istReservationDataTable());
            Tables.Add(istReservationTurn = new istReservationTurnDataTable());
            Tables.Add(istReservationDetail = new istReservationDetailDataTable());
            Tables.Add(istReservationPassenger = new istReservationPassengerDataTable());
            Tables.Add(istReservationPassengerTurn = new istReservationPassengerTurnDataTable());
        }

        /// <summary>
        /// Set once in the constructor; the private setter keeps callers from swapping a table out.
        /// </summary>
        public istReservationDataTable istReservation { get; private set; }
        public istReservationTurnDataTable istReservationTurn { get; private set; }
        public istReservationDetailDataTable istReservationDetail { get; private set; }
        public istReservationPassengerDataTable istReservationPassenger { get; private set; }
        public istReservationPassengerTurnDataTable istReservationPassengerTurn { get; private set; }

        /// <summary>
        /// Rows added before saving get -1, -2, -3 and so on, so two new rows in the same table
        /// never share a key.
        /// </summary>
        internal static void Key(DataTable table, string name)
        {
            DataColumn column = table.Columns.Add(name, typeof(int));
            column.AutoIncrement = true;
            column.AutoIncrementSeed = -1;
            column.AutoIncrementStep = -1;
        }

        /// <summary>
        /// A null default becomes DBNull.Value, so an unset column reads as DBNull rather than
        /// null. For example, passing -1 with two names makes both columns default to -1.
        /// </summary>
        internal static void Columns(DataTable table, Type type, object defaultValue, params string[] names)
        {
            foreach (string name in names)
            {
                table.Columns.Add(name, type).DefaultValue = defaultValue ?? DBNull.Value;
            }
        }

        public class istReservationDataTable : DataTable
        {
            public istReservationDataTable() : base("istReservation")
            {
                Key(this, "res_UniId");
                Columns(this, typeof(int), null, "res_TechId", "res_client_TechId_TourOperator", "res_client_TechId_Sales", "res_curr_UniId",
                    "res_user_TechId", "res_office_TechId", "res_restype_UniId", "res_program_UniId", "res_Adult", "res_Child", "res_Infant",
                    "res_ClientCountry_UniId", "res_AdvancementPercent", "res_AdvancementDateDifference", "_res_Sales_tragUniId");
                // A reservation comes in as a new one.
                Columns(this, typeof(int), 1, "res_resstat_UniId");
                Columns(this, typeof(string), null, "res_Number", "res_SubNumber", "res_PositionNumber", "res_Comment", "res_ClientName",
                    "res_ClientPostCode", "res_ClientCity", "res_ClientAddress", "res_ClientPhone", "res_ClientMobile", "res_ClientMail",
                    "res_Accomodation", "res_ClientTaxNumber", "res_WebReservationNumber", "res_WebReservationId", "_res_Currencyname",
                    "_res_ClientCountryname", "_res_Programname", "_res_ProgramCountryCode", "_res_NU3_Reservation_Number", "_res_NU3_Record_ID",
                    "_Reservation_System_ID", "_Position_Number");
                Columns(this, typeof(DateTime), null, "res_DateFrom", "res_DateTo", "res_ConditionalDate", "res_DeadlineDate");
                Columns(this, typeof(decimal), null, "res_Price", "res_Brokerage", "res_InsurancePrice", "res_InsurancePrice2");
            }

            protected override DataTable CreateInstance()
            {
                return new istReservationDataTable();
            }
        }

        public class istReservationTurnDataTable : DataTable
        {
            public istReservationTurnDataTable() : base("istReservationTurn")
            {
                Key(this, "resturn_UniId");
                Columns(this, typeof(int), -1, "resturn_res_TechId");
                Columns(this, typeof(int), null, "resturn_HeadCount");
                Columns(this, typeof(string), null, "resturn_Name");
                Columns(this, typeof(DateTime), null, "resturn_DateFrom", "resturn_DateTo");
                // There is no default here, so resturn_SysActive stays DBNull until it is set.
                Columns(this, typeof(bool), null, "resturn_SysActive");
            }

            /// <summary>
            /// The cast works because NewRowFromBuilder builds istReservationTurnRow instances.
            /// </summary>
            public istReservationTurnRow NewistReservationTurnRow()
            {
                return (istReservationTurnRow)NewRow();
            }

            public void AddistReservationTurnRow(istReservationTurnRow row)
            {
                Rows.Add(row);
            }

            protected override DataTable CreateInstance()
            {
                return new istReservationTurnDataTable();
            }

            /// <summary>
            /// NewRow calls this, so every row of this table is an istReservationTurnRow.
            /// </summary>
            protected override DataRow NewRowFromBuilder(DataRowBuilder builder)
            {
                return new istReservationTurnRow(builder);
            }

            /// <summary>
            /// Tells DataTable which row class this table uses.
            /// </summary>
            protected override Type GetRowType()
            {
                return typeof(istReservationTurnRow);
            }
        }

        public class istReservationTurnRow : DataRow
        {
            internal istReservationTurnRow(DataRowBuilder builder) : base(builder)
            {
            }

            /// <summary>
            /// Each property casts the stored value directly, so reading a column that still holds
            /// DBNull throws InvalidCastException. Only resturn_res_TechId has a default in this
            /// table.
            /// </summary>
            public bool resturn_SysActive { get { return (bool)this["resturn_SysActive"]; } set { this["resturn_SysActive"] = value; } }
            public string resturn_Name { get { return (string)this["resturn_Name"]; } set { this["resturn_Name"] = value; } }
            public DateTime resturn_DateFrom { get { return (DateTime)this["resturn_DateFrom"]; } set { this["resturn_DateFrom"] = value; } }
            public DateTime resturn_DateTo { get { return (DateTime)this["resturn_DateTo"]; } set { this["resturn_DateTo"] = value; } }
            public int resturn_HeadCount { get { return (int)this["resturn_HeadCount"]; } set { this["resturn_HeadCount"] = value; } }
        }

        public class istReservationDetailDataTable : DataTable
        {
            public istReservationDetailDataTable() : base("istReservationDetail")
            {
                Key(this, "resdet_UniId");
                // Both links default to -1, and ResDetModel fills the turn link in Save.
                Columns(this, typeof(int), -1, "resdet_res_TechId", "resdet_resturn_UniId");
                // A service without a person count is for one person.
                Columns(this, typeof(int), 1, "resdet_Person");
                Columns(this, typeof(int), null, "resdet_Amount", "resdet_unittype_UniId");
                // _resdet_ServiceTypeCode holds the code as sent; ResDetModel copies it, or
                // ServiceTypeCode.Other, into resdet_ServiceTypeCode.
                Columns(this, typeof(string), null, "resdet_Name", "resdet_ServiceTypeCode", "_resdet_ServiceTypeCode");
                // resdet_GeneralProfit is filled from the center table in
                // ResDetModel.SetFieldsFromParentRow.
                Columns(this, typeof(decimal), null, "resdet_PriceGross", "resdet_Brokerage", "resdet_GeneralProfit");
            }

            protected override DataTable CreateInstance()
            {
                return new istReservationDetailDataTable();
            }
        }

        public class istReservationPassengerDataTable : DataTable
        {
            public istReservationPassengerDataTable() : base("istReservationPassenger")
            {
                Key(this, "respass_UniId");
                Columns(this, typeof(int), -1, "respass_res_TechId");
                Columns(this, typeof(int), null, "respass_pass_TechId");
                Columns(this, typeof(string), null, "respass_Name");
                Columns(this, typeof(DateTime), null, "respass_DateOfBirth");
                // respass_Main starts false, so a passenger is not the main one until it is set.
                Columns(this, typeof(bool), false, "respass_Main");
            }

            protected override DataTable CreateInstance()
            {
                return new istReservationPassengerDataTable();
            }
        }

        public class istReservationPassengerTurnDataTable : DataTable
        {
            public istReservationPassengerTurnDataTable() : base("istReservationPassengerTurn")
            {
                Key(this, "respassturn_UniId");
                // ResPassTurnModel.Save fills the turn and passenger links, while the reservation
                // link is only checked there.
                Columns(this, typeof(int), -1, "respassturn_res_TechId", "respassturn_resturn_UniId", "respassturn_respass_UniId");
            }

            protected override DataTable CreateInstance()
            {
                return new istReservationPassengerTurnDataTable();
            }
        }

        /// <summary>
        /// The parts of a position number and their order (PositionNumber.Generate).
        /// </summary>
        public class istPositionNumberOptionDataTable : DataTable
        {
            public istPositionNumberOptionDataTable() : base("istPositionNumberOption")
            {
                // There is no Key call, so this table has no auto-number column.
                Columns(this, typeof(int), null, "posnumop_UniId", "posnumop_Number");
            }

            protected override DataTable CreateInstance()
            {
                return new istPositionNumberOptionDataTable();
            }
        }
    }
}
