/*
 * Imports reservation header rows and saves them, with their child rows, to SQL Server. The
 * constructor caches the center settings, reads the default travel agency and builds four child
 * models. Init wires the stored-procedure commands and registers those children against
 * res_TechId. On the "saveres" command, DoCommand turns names and codes in each header row into
 * database keys and passes the header row to every child. It then totals the detail prices and
 * saves everything inside one transaction. LoadReservation and DeleteChildrenRows work on the same
 * header and child tables for reading back and clearing.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Collections;
using CaltaVik;

namespace ReservationInterface
{
	/// <summary>
	/// Header model for istReservation whose Children dictionary, filled in Init, drives child
	/// loading, deletion and saving through the base model.
	/// </summary>
	public class ResModel : ReservationInterfaceBaseModel
	{
		/// <summary>
		/// The four child models are built in the constructor, and several of them receive one
		/// another as constructor arguments, so replacing one through its setter does not update
		/// the references the others already hold.
		/// </summary>
		private ResDetModel _resdet;
		private ResPassModel _respass;
		private ResTurnModel _resturn;
		private ResPassTurnModel _respassturn;
		public ResDetModel ResDetModel { get { return _resdet; } set { _resdet = value; } }
		public ResPassModel ResPassModel { get { return _respass; } set { _respass = value; } }
		public ResTurnModel ResTurnModel { get { return _resturn; } set { _resturn = value; } }
		public ResPassTurnModel ResPassTurnModel { get { return _respassturn; } set { _respassturn = value; } }
		/// <summary>
		/// Filled from the first row of the default-agency query in the constructor; stays 0 only
		/// if that never runs.
		/// </summary>
		private int defaultTragClientTechId = 0;
		private int defaultTragUniId = 0;

		#region Constants

		/// <summary>
		/// The @ tokens in these statements are not ADO.NET parameters; callers swap them in with
		/// string Replace, so any value put inside quotes has its single quotes doubled first
		/// (O'Neil becomes O''Neil).
		/// </summary>
		private const string SQL_CURRNAME2CURRUNIID = "SELECT curr_UniId FROM istCurrency WHERE curr_SysActive = 1 AND curr_Name like '@curr_Name'";
		private const string SQL_COUNTRYCODE2COUNTRYUNIID = "SELECT country_UniId FROM istCountry WHERE country_SysActive = 1 AND country_Code like '@country_Code'";
		// A unikalitás miatt a szerveroldalon kell indítani, mert a program.Select kivétel lehet, mert nincs akkor a datatable-ben a megadott kulccsal sor
		private const string SQL_CREATEORGETPROGRAM = "EXECUTE mwProgramSP_Insert '@prog_Name', '@prog_Code', '@country_Code' ";
		private const string SQL_TRAGUNIID2CLIENTTECHID = "SELECT client_TechId FROM istClient WHERE client_SysActive = 1 AND @filter";
		private const string SQL_GETPROGCODE = "SELECT prog_Code FROM istProgram WHERE prog_UniId = @prog_UniId";
		private const string SQL_GETTRAGUID = "SELECT trag_UID FROM istTravelAgency WHERE trag_SysActive = 1 AND trag_UniId = @trag_UniId ";
		/// <summary>
		/// Loaded once per model into centerTable; the catalog code, advancement percent and
		/// advancement date difference are then read from its first row without another round trip.
		/// </summary>
		private const string SQL_GETCENTERDATA = "SELECT center_IndividualCatalogCode, center_AdvancementPercent, center_AdvancementDateDifference, center_GeneralProfit FROM istCenter, istCenterSettings WHERE center_SysActive = 1";
		/// <summary>
		/// Pairs the center's own travel agency with its partner record; the constructor reads both
		/// columns from the first result row only.
		/// </summary>
		private const string SQL_GETDEFAULTTRAGUNIIDANDCLIENTTECHID = "SELECT client_TechId, client_trag_UniId FROM istClient, istCenter WHERE client_SysActive = 1 AND center_SysActive = 1 AND client_trag_UniId = center_trag_UniId";
		
		// Error messages
		private const string TRAG_TRAGUID_IS_EMPTY				= "Az utazási irodánál az iroda azonosító üres";
		private const string TRAVELAGENCY_NOT_EXISTS			= "A megadott kódú utazási iroda nem létezik";
		private const string CENTER_INDCATCODE_IS_EMPTY			= "A központnál az egyéni katalóguskód üres";
		private const string PROGNAME_IS_EMPTY					= "Üres programnév";
		private const string PROG_CODE_NOT_FOUND				= "Pozíciószám generálás: programkód nem található";
		private const string CURRNAME_NOT_EXISTS				= "A megadott pénznem kód nem létezik";
		private const string CURRNAME_IS_EMPTY					= "Pénznem kódja üres";
		private const string COUNTRYCODE_NOT_EXISTS			= "A megadott országkód nem létezik";
		private const string TRAGUNIID_NOT_EXISTS				= "A megadott @tatype irodaazonosító nem létezik a partnernyilvántartásban";
		private const string TRAG_UNIID_IS_EMPTY				= "Üres irodaazonosító";

		#endregion
		/// <summary>
		/// Chooses which partner flag column, client_Organizer or client_Reseller,
		/// TragUniId2ClientTechId adds to its filter.
		/// </summary>
		public enum TravelAgencyType
		{
			Organizer,
			Reseller
		}

		/// <summary>
		/// The center settings are loaded first because ResDetModel takes centerTable as a
		/// constructor argument. ResTurnModel and ResPassModel are built before the models that
		/// take them as arguments. If the default-agency query returns no row, Rows[0] throws and
		/// no model is created.
		/// </summary>
		public ResModel(SqlConnection conn, ReservationDS resds): base(conn)
		{
			Table = resds.istReservation;

			centerTable = new DataTable();

			Globals.ExecuteReader(SQL_GETCENTERDATA, Connection, centerTable, true);
			
			ResTurnModel = new ResTurnModel(conn, resds, this);
			ResDetModel = new ResDetModel(conn, resds, centerTable, ResTurnModel, this);
			ResPassModel = new ResPassModel(conn, resds, this);
			ResPassTurnModel = new ResPassTurnModel(conn, resds, this, ResTurnModel, ResPassModel);

			DataTable defaultdata = new DataTable();
			Globals.ExecuteReader(SQL_GETDEFAULTTRAGUNIIDANDCLIENTTECHID, Connection, defaultdata, true);
			defaultTragClientTechId = (int)defaultdata.Rows[0]["client_TechId"];
			defaultTragUniId = (int)defaultdata.Rows[0]["client_trag_UniId"];
		}



		#region Local functions
		private const int RESTYPE_UNIID = 5; // Normál foglalás

		/// <summary>
		/// Utazási iroda azonosító lekérdezése a PositionNumber generáláshoz
		/// </summary>
		private string GetTragUIDForPositionNumber()
		{
			DataTable table = new DataTable();
			// Looks up the center's default agency stored by the constructor, not the agency named
			// on the reservation row.
			Globals.ExecuteReader(SQL_GETTRAGUID.Replace("@trag_UniId", Convert.ToString(defaultTragUniId)), Connection, table, true);
			if (table.Rows.Count > 0)
			{
				// Both a missing agency row and an empty UID end in a ResException, so position
				// number generation cannot continue with a blank agency part.
				if ((string)table.Rows[0]["trag_UID"] != "")
				{
					return (string)table.Rows[0]["trag_UID"];
				}
				else
				{
					throw new ResException(TRAG_TRAGUID_IS_EMPTY);
				}
			}
			else
			{
				throw new ResException(TRAVELAGENCY_NOT_EXISTS);
			}
		}

		/// <summary>
		/// Works only from the cached centerTable. Because of the short-circuit &amp;&amp;, an
		/// empty table raises the ResException instead of an index error.
		/// </summary>
		private string GetCenterIndividualCatalogCode()
		{
			// fix értéken kell hogy maradjon a parameter, a weboldalon részletesebb kell hogy meg legyen nézve az SQL-ben adatbázisműveleteket nem végzünk a performancia miatt.
			if (centerTable.Rows.Count > 0 && (string)centerTable.Rows[0]["center_IndividualCatalogCode"] != "")
			{
				return (string)centerTable.Rows[0]["center_IndividualCatalogCode"];
			}
			else
			{
				throw new ResException(CENTER_INDCATCODE_IS_EMPTY);
			}
		}

		private string GetProgCodeForPositionNumber()
		{
			DataTable table = new DataTable();
			// Reads the program key from the first header row. SetFields writes res_program_UniId
			// before it calls PositionNumberGenerate, so moving that assignment below the
			// position-number step would leave this lookup without a value.
			Globals.ExecuteReader(SQL_GETPROGCODE.Replace("@prog_UniId", Table.Rows[0]["res_program_UniId"].ToString()), Connection, table, true);
			if (table.Rows.Count > 0 && ((string)table.Rows[0]["prog_Code"]).Length > 0)
			{
				return (string)table.Rows[0]["prog_Code"];
			}
			else
			{
				throw new ResException(PROG_CODE_NOT_FOUND);
			}
		}
		/// <summary>
		/// PositionNumber generálása
		/// </summary>
		private string PositionNumberGenerate(DataRow dr)
		{
			// Loads the position-number option rows from their stored procedure on every call,
			// then hands them to PositionNumber.Generate together with the agency UID, catalog
			// code, program code and the row's date range.
			PositionNumber pn = new PositionNumber();
			ReservationDS.istPositionNumberOptionDataTable pndt = new ReservationDS.istPositionNumberOptionDataTable();
			SqlDataAdapter daopt = new SqlDataAdapter();
			daopt.SelectCommand = new SqlCommand();
			daopt.SelectCommand.CommandType = CommandType.StoredProcedure;
			daopt.SelectCommand.CommandText = "[istPositionNumberOptionSP_Select]";
			daopt.SelectCommand.Connection = Connection;
			daopt.Fill(pndt);
			// C# evaluates arguments left to right, so the agency UID check runs first, then the
			// catalog code, then the program code; the first one that fails throws a ResException
			// and Generate is never called.
			return pn.Generate(GetTragUIDForPositionNumber(), "", GetCenterIndividualCatalogCode(), GetProgCodeForPositionNumber(), Convert.ToDateTime(dr["res_DateFrom"]), Convert.ToDateTime(dr["res_DateTo"]), 0, pndt);
		}

		/// <summary>
		/// Pénznem név-ből pénznemazonosító lekérdezése
		/// </summary>
		private int CurrName2CurrUniId(string CurrName)
		{
			if (CurrName != "")
			{
				// The currency name is upper-cased and quote-doubled before substitution, so "eur"
				// is looked up as EUR. An unmatched name is passed to GetKeyFromDatabase with the
				// CURRNAME_NOT_EXISTS message.
				return GetKeyFromDatabase(SQL_CURRNAME2CURRUNIID.Replace("@curr_Name", CurrName.ToUpper().Replace("'", "''")), "curr_UniId", CURRNAME_NOT_EXISTS);
			}
			else
			{
				throw new ResException(CURRNAME_IS_EMPTY);
			}
		}

        /// <summary>
        /// Ország kód-ból ország azonosító lekérdezése
        /// </summary>
		private int CountryCode2CountryUniId(string CountryCode)
		{
            // An empty country code skips the query entirely and returns 1. A non-empty code goes
            // through the same upper-casing and quote-doubling as the currency lookup.
            if (CountryCode != "")
            {
                return GetKeyFromDatabase(SQL_COUNTRYCODE2COUNTRYUNIID.Replace("@country_Code", CountryCode.ToUpper().Replace("'", "''")), "country_UniId", "", 1);
            }
            else
            {
                return 1; // Magyarország
            }
		}

		/// <summary>
		/// Program név alapján visszatér a megfelelő programazonosítóval vagy létrehozza azt
		/// </summary>
		private int CreateOrGetProgram(string programname, string programcode, string countrycode)
		{
			// Only the program name is checked for emptiness; an empty program code or country
			// code is sent to the stored procedure as it is. The scalar result is cast straight to
			// int, so the procedure must return an integer key.
			if(programname != "")
			{
				return (int)Globals.ExecuteScalar(SQL_CREATEORGETPROGRAM.Replace("@prog_Name", programname.Replace("'", "''")).Replace("@prog_Code", programcode.Replace("'", "''")).Replace("@country_Code", countrycode.Replace("'", "''")), Connection, true);
			}
			else
			{
				throw new ResException(PROGNAME_IS_EMPTY);
			}
		}

		/// <summary>
		/// Partnertörzs Utazási iroda azonosítóból partner azonosító lekérdezése
		/// </summary>
		/// <param name="traguniid"></param>
		private int TragUniId2ClientTechId(TravelAgencyType tatype, int traguniid)
		{
			// For traguniid 42 and Reseller, the filter becomes "client_trag_UniId = 42 AND
			// client_Reseller = 1". A zero id throws before any query runs.
			if (traguniid != 0)
			{
				string filter = "client_trag_UniId = " + traguniid.ToString() + " AND ";
				string resstr = "";
				if (tatype == TravelAgencyType.Organizer)
				{
					filter += "client_Organizer = 1";
					resstr = "szervező";
				}
				else
				{
					filter += "client_Reseller = 1";
					resstr = "értékesítő";
				}
				return GetKeyFromDatabase(SQL_TRAGUNIID2CLIENTTECHID.Replace("@filter", filter), "client_TechId", TRAGUNIID_NOT_EXISTS.Replace("@tatype", resstr));
			}
			else
			{
				throw new ResException(TRAG_UNIID_IS_EMPTY);
			}
		}

		/// <summary>
		/// Központi beállításban lévő foglalási előleg százalék
		/// </summary>
		private int GetCenterAdvancementPercent()
		{
			// Both advancement getters read row 0 without checking that the center table has a
			// row, and the (int) cast requires the columns to come back as int.
			return (int)centerTable.Rows[0]["center_AdvancementPercent"];
		}

		/// <summary>
		/// Központi beállításban lévő foglalási előleg határnapja
		/// </summary>
		private int GetCenterAdvancementDateDifference()
		{
			return (int)centerTable.Rows[0]["center_AdvancementDateDifference"];
		}
		

		/// <summary>
		/// Ügyfélcím részlet kinyerése a beírt címből
		/// </summary>
		/// <param name="clientaddress"></param>
		private string GetClientAddress(string clientaddress, string beginstr, string endstr)
		{
			// Keeps the text between the first beginstr and the next endstr after it. For "1234
			// Town - Main St 5, 2nd floor" with " - " and ", ", startPos is 12 and toPos is 21,
			// which gives "Main St 5". A missing beginstr starts at 0, and a missing endstr runs
			// to the end.
			int startPos = clientaddress.IndexOf(beginstr) > -1 ? clientaddress.IndexOf(beginstr) + beginstr.Length : 0;
			// The end marker is searched from startPos onward, so a comma that appears before the
			// begin marker is ignored.
			int toPos = clientaddress.IndexOf(endstr, startPos) > -1 ? clientaddress.IndexOf(endstr, startPos) : clientaddress.Length;
			int length = toPos - startPos;
			return clientaddress.Substring(startPos, length).Trim();
		}

		/// <summary>
		/// Webes programkód kinyerése a Position számból
		/// </summary>
		private string GetWebProgramCode(DataRow dr)
		{
			string progcode = "";

			// Takes the text before the first dash as the web program code: "ABC-123" gives "ABC".
			// A value without a dash, or one starting with a dash, gives an empty string.
			string POSITIONNR = (string)dr["_Position_Number"];
			string delimiter = "-";

			if(POSITIONNR.Length > 0 && POSITIONNR.IndexOf(delimiter) > -1)
			{
				progcode = POSITIONNR.Substring(0, POSITIONNR.IndexOf(delimiter));
			}

			return progcode;
		}

		/// <summary>
		/// DataSet soraihoz a megfelelő Kulcs értékek hozzárendelése
		/// </summary>
		private void SetFields()
		{
			// Runs before the save transaction begins. Any lookup that throws a ResException stops
			// the loop partway, and the remaining rows keep their unresolved fields.
			foreach (DataRow dr in TableCurrentRows)
			{
				dr["res_curr_UniId"] = CurrName2CurrUniId(dr["_res_Currencyname"].ToString());
				dr["res_ClientCountry_UniId"] = CountryCode2CountryUniId(dr["_res_ClientCountryname"].ToString());
				// Program creation or lookup has to come before the position-number step below,
				// because GetProgCodeForPositionNumber reads the res_program_UniId written here.
				dr["res_program_UniId"] = CreateOrGetProgram(dr["_res_Programname"].ToString(), GetWebProgramCode(dr), dr["_res_ProgramCountryCode"].ToString());
				// The tour operator always comes from the center's default partner read in the
				// constructor, while the sales partner below is resolved from the row's own agency
				// id as a reseller.
				dr["res_client_TechId_TourOperator"] = defaultTragClientTechId; // Nem a webTravel paraméteréből kell jönnie, setting egy új központi beállítás amikor a webben felveszik a foglalást, akkor az is ezt a partnert használja.
				dr["res_client_TechId_Sales"] = TragUniId2ClientTechId(TravelAgencyType.Reseller, (int)dr["_res_Sales_tragUniId"]);
				dr["res_user_TechId"] = ImportUserTechId;
				dr["res_office_TechId"] = ImportOfficeTechId;
				// A position number supplied with the row is kept as is; only an empty one
				// triggers generation.
				if(((string)dr["_Position_Number"]).Length > 0)
				{
					dr["res_PositionNumber"] = dr["_Position_Number"];
				}
				else
				{
					dr["res_PositionNumber"] = PositionNumberGenerate(dr);
				}

				dr["res_restype_UniId"] = RESTYPE_UNIID; // Normál foglalás
				dr["res_AdvancementPercent"] = GetCenterAdvancementPercent();
				dr["res_AdvancementDateDifference"] = GetCenterAdvancementDateDifference();
				// Overwrites the address with just the part between " - " and ", " (see
				// GetClientAddress).
				dr["res_ClientAddress"] = GetClientAddress((string)dr["res_ClientAddress"], " - ", ", ");
			}
		}

		/// <summary>
		/// Child model az Init()-ben kerül felvitelre, tehát a Reservation.cs-nek nem tudja beállítani a parent rowt, ezért itt kerül beállításra, ezt ca Datamodellbe is beletehető lehetne csak.
		/// </summary>
		private void SetChildFields()
		{
			// Every child receives the first current header row, so this step must follow
			// SetFields for the children to see the resolved keys.
			foreach (ReservationInterfaceBaseModel child in Children.Keys)
			{
				child.SetFieldsFromParentRow(TableCurrentRows[0]);
			}
		}

		/// <summary>
		/// Összes ár és brutto ár hozzárendelése a fejrészhez a részlethez viszonyítva
		/// </summary>
		private void SumPrice()
		{
			decimal brokerage = 0;
			decimal price = 0;

			// Each detail line counts person times amount. For brokerage 10.00, gross 150.00, 2
			// persons and amount 3, it adds 60.00 brokerage and 900.00 price. With no detail rows,
			// both totals are written as 0.
			foreach (DataRow dr in this.ResDetModel.TableCurrentRows)
			{
				brokerage += (decimal)dr["resdet_Brokerage"] * (int)dr["resdet_Person"] * (int)dr["resdet_Amount"];
				price += (decimal)dr["resdet_PriceGross"] * (int)dr["resdet_Person"] * (int)dr["resdet_Amount"];
			}

			// The totals go to the first header row, which is also the row the children take their
			// values from.
			this.Table.Rows[0]["res_Brokerage"] = brokerage;
			this.Table.Rows[0]["res_Price"] = price;
		}
		#endregion

		/// <summary>
		/// Foglalás betöltése model-be
		/// </summary>
		/// <param name="res_TechId"></param>
		public void LoadReservation(int res_TechId)
		{
			// Clears the header and child tables first, so rows from an earlier reservation do not
			// mix with the one being loaded.
			ClearModelAndChildrenTables();

			FilteredLoad("res_TechId = " + Convert.ToString(res_TechId), "");

			// The children are filtered by the same res_TechId value, which is passed as text.
			FilteredLoadChildrenTable(Convert.ToString(res_TechId));
		}

		/// <summary>
		/// Child model-ek törlése a rekord törlésével
		/// Törlés: Where bigint = 0
		/// </summary>
		public void DeleteChildrenRows()
		{
			foreach(AbstractModel child in Children.Keys)
			{
				// Select() returns a separate array, so rows can be deleted while looping without
				// changing the collection being enumerated. Each row is marked for deletion, and
				// the base Save call sends the deletes later.
				foreach(DataRow dr in child.Table.Select())
				{
					dr.Delete();
				}
			}
		}

		public override void Init()
		{
			// base.Init runs first, before DataAdapter and FilterDataAdapter are given their
			// commands below.
			base.Init();

			DataAdapter.SelectCommand = new SqlCommand();
			DataAdapter.SelectCommand.CommandText = "[mwReservationSP_Select]";
			DataAdapter.SelectCommand.CommandType = CommandType.StoredProcedure;
			DataAdapter.SelectCommand.Connection = Connection;
			DataAdapter.SelectCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, false, 0, 0, "", DataRowVersion.Current, null));
			DataAdapter.SelectCommand.Parameters.Add(new SqlParameter("@MaxRowsInPage", SqlDbType.Int, 4));
			DataAdapter.SelectCommand.Parameters.Add(new SqlParameter("@CurrentPage", SqlDbType.Int, 4));
			DataAdapter.SelectCommand.Parameters.Add(new SqlParameter("@Filter", SqlDbType.NVarChar, 50));
			DataAdapter.SelectCommand.Parameters.Add(new SqlParameter("@res_restype_UniId", SqlDbType.Int, 4));

			DataAdapter.InsertCommand = new SqlCommand();
			DataAdapter.InsertCommand.CommandText = "[mwReservationSP_Insert]";
			DataAdapter.InsertCommand.CommandType = CommandType.StoredProcedure;
			DataAdapter.InsertCommand.Connection = Connection;
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, false, 0, 0, "", DataRowVersion.Current, null));
			// Each parameter is bound to a source column, so the adapter fills it from every
			// inserted row when the update runs.
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_TechId", SqlDbType.Int, 4, "res_TechId"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_client_TechId_TourOperator", SqlDbType.Int, 4, "res_client_TechId_TourOperator"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_client_TechId_Sales", SqlDbType.Int, 4, "res_client_TechId_Sales"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_curr_UniId", SqlDbType.Int, 4, "res_curr_UniId"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_user_TechId", SqlDbType.Int, 4, "res_user_TechId"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_office_TechId", SqlDbType.Int, 4, "res_office_TechId"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_resstat_UniId", SqlDbType.Int, 4, "res_resstat_UniId"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_restype_UniId", SqlDbType.Int, 4, "res_restype_UniId"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_program_UniId", SqlDbType.Int, 4, "res_program_UniId"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_Number", SqlDbType.NVarChar, 10, "res_Number"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_SubNumber", SqlDbType.NVarChar, 50, "res_SubNumber"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_PositionNumber", SqlDbType.NVarChar, 50, "res_PositionNumber"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_DateFrom", SqlDbType.DateTime, 4, "res_DateFrom"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_DateTo", SqlDbType.DateTime, 4, "res_DateTo"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_ConditionalDate", SqlDbType.DateTime, 4, "res_ConditionalDate"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_DeadlineDate", SqlDbType.DateTime, 4, "res_DeadlineDate"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_Adult", SqlDbType.TinyInt, 1, "res_Adult"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_Child", SqlDbType.TinyInt, 1, "res_Child"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_Infant", SqlDbType.TinyInt, 1, "res_Infant"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_Comment", SqlDbType.NVarChar, 2000, "res_Comment"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_ClientName", SqlDbType.NVarChar, 50, "res_ClientName"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_ClientPostCode", SqlDbType.NVarChar, 8, "res_ClientPostCode"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_ClientCity", SqlDbType.NVarChar, 50, "res_ClientCity"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_ClientAddress", SqlDbType.NVarChar, 100, "res_ClientAddress"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_ClientCountry_UniId", SqlDbType.Int, 4, "res_ClientCountry_UniId"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_ClientPhone", SqlDbType.NVarChar, 20, "res_ClientPhone"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_ClientMobile", SqlDbType.NVarChar, 20, "res_ClientMobile"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_ClientMail", SqlDbType.NVarChar, 100, "res_ClientMail"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_Accomodation", SqlDbType.NVarChar, 50, "res_Accomodation"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_AdvancementPercent", SqlDbType.Int, 4, "res_AdvancementPercent"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_AdvancementDateDifference", SqlDbType.Int, 4, "res_AdvancementDateDifference"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_Price", SqlDbType.Decimal, 9, ParameterDirection.Input, false, 12, 2, "res_Price", DataRowVersion.Current, null));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_Brokerage", SqlDbType.Decimal, 9, ParameterDirection.Input, false, 12, 2, "res_Brokerage", DataRowVersion.Current, null));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_ClientTaxNumber", SqlDbType.NVarChar, 50, "res_ClientTaxNumber"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_WebReservationNumber", SqlDbType.NVarChar, 50, "res_WebReservationNumber"));
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@res_WebReservationId", SqlDbType.NVarChar, 50, "res_WebReservationId"));

			// Unlike the insert, the update sends res_UniId and the two insurance prices. It does
			// not send res_resstat_UniId, res_restype_UniId, res_SubNumber or the two advancement
			// values.
			DataAdapter.UpdateCommand = new SqlCommand();
			DataAdapter.UpdateCommand.CommandText = "[mwReservationSP_Update]";
			DataAdapter.UpdateCommand.CommandType = CommandType.StoredProcedure;
			DataAdapter.UpdateCommand.Connection = Connection;
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, false, Convert.ToByte(0), Convert.ToByte(0), "",  DataRowVersion.Current, null));
			// Takes the Original row version, so the stored procedure receives the key as it was
			// loaded, while @res_UniId below carries the current value.
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@Original_res_UniId", SqlDbType.Int, 4, ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "res_UniId", DataRowVersion.Original, null));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_UniId", SqlDbType.Int, 4, "res_UniId"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_TechId", SqlDbType.Int, 4, "res_TechId"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_client_TechId_TourOperator", SqlDbType.Int, 4, "res_client_TechId_TourOperator"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_client_TechId_Sales", SqlDbType.Int, 4, "res_client_TechId_Sales"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_curr_UniId", SqlDbType.Int, 4, "res_curr_UniId"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_program_UniId", SqlDbType.Int, 4, "res_program_UniId"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_Number", SqlDbType.NVarChar, 10, "res_Number"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_PositionNumber", SqlDbType.NVarChar, 50, "res_PositionNumber"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_DateFrom", SqlDbType.DateTime, 4, "res_DateFrom"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_DateTo", SqlDbType.DateTime, 4, "res_DateTo"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_ConditionalDate", SqlDbType.DateTime, 4, "res_ConditionalDate"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_DeadlineDate", SqlDbType.DateTime, 4, "res_DeadlineDate"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_Adult", SqlDbType.TinyInt, 1, "res_Adult"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_Child", SqlDbType.TinyInt, 1, "res_Child"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_Infant", SqlDbType.TinyInt, 1, "res_Infant"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_Comment", SqlDbType.NVarChar, 2000, "res_Comment"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_ClientName", SqlDbType.NVarChar, 50, "res_ClientName"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_ClientPostCode", SqlDbType.NVarChar, 8, "res_ClientPostCode"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_ClientCity", SqlDbType.NVarChar, 50, "res_ClientCity"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_ClientAddress", SqlDbType.NVarChar, 100, "res_ClientAddress"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_ClientCountry_UniId", SqlDbType.Int, 4, "res_ClientCountry_UniId"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_ClientPhone", SqlDbType.NVarChar, 20, "res_ClientPhone"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_ClientMobile", SqlDbType.NVarChar, 20, "res_ClientMobile"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_ClientMail", SqlDbType.NVarChar, 100, "res_ClientMail"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_Accomodation", SqlDbType.NVarChar, 50, "res_Accomodation"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_Price", SqlDbType.Decimal, 9, ParameterDirection.Input, false, 12, 2, "res_Price", DataRowVersion.Current, null));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_Brokerage", SqlDbType.Decimal, 9, ParameterDirection.Input, false, 12, 2, "res_Brokerage", DataRowVersion.Current, null));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_ClientTaxNumber", SqlDbType.NVarChar, 50, "res_ClientTaxNumber"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_WebReservationNumber", SqlDbType.NVarChar, 50, "res_WebReservationNumber"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_WebReservationId", SqlDbType.NVarChar, 50, "res_WebReservationId"));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_InsurancePrice", SqlDbType.Decimal, 9, ParameterDirection.Input, false, 12, 2, "res_InsurancePrice", DataRowVersion.Current, null));
			DataAdapter.UpdateCommand.Parameters.Add(new SqlParameter("@res_InsurancePrice2", SqlDbType.Decimal, 9, ParameterDirection.Input, false, 12, 2, "res_InsurancePrice2", DataRowVersion.Current, null));

			FilterDataAdapter.SelectCommand = new SqlCommand();
			// A text command with no SqlParameters attached; @columns, @filters and @sort appear
			// in the text as written.
			FilterDataAdapter.SelectCommand.CommandText = "select @columns from istReservation where res_SysActive = 1 AND @filters order by @sort";
			FilterDataAdapter.SelectCommand.CommandType = CommandType.Text;
			FilterDataAdapter.SelectCommand.Connection = Connection;
			
			// The children are initialised before they are registered, so each has its commands
			// set up by the time the base model loads or saves through Children.
			ResTurnModel.Init();
			ResDetModel.Init();
			ResPassModel.Init();
			ResPassTurnModel.Init();

			// Each mapping links the header's res_TechId to the matching foreign-key column in
			// that child's table.
			Children.Add(ResTurnModel, new ChildMapping("res_TechId", "resturn_res_TechId"));
			Children.Add(ResDetModel, new ChildMapping("res_TechId", "resdet_res_TechId"));
			Children.Add(ResPassModel, new ChildMapping("res_TechId", "respass_res_TechId"));
			Children.Add(ResPassTurnModel, new ChildMapping("res_TechId", "respassturn_res_TechId"));
		}

		public override object DoCommand(object Sender, System.Collections.Hashtable Args)
		{
			// The cast to string throws if the "command" entry holds a value of another type.
			if (Args.Contains("command") && ((string)Args["command"] == "saveres"))
			{
				// The order matters. SetFields resolves the header keys, SetChildFields copies the
				// header into the children, and SumPrice then totals the detail rows. The database
				// lookups in these steps run before BeginTransaction.
				SetFields();
				SetChildFields();
				SumPrice();

				BeginTransaction();
				try
				{

					Save();

					Commit();

				}
				catch
				{
					// The exception is rethrown unchanged. The finally block still closes the
					// connection, whether Commit succeeds or Save fails.
					throw;
				}
				finally
				{
					Connection.Close();
				}
			}
			
			// Every call reaches the base handler, including after a successful "saveres".
			return base.DoCommand(Sender, Args);
		}
	}
}
