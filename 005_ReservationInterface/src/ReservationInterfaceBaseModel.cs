/*
 * Shared base for the interface's models, built on CaltaVik.AbstractModel. The constructor loads
 * the center's import user and office once. Helper methods find keys through SQL or in preloaded
 * assistant tables and throw ResException when a required value is missing or matches more than
 * once. Methods that walk the Children mapping clear tables, load child tables by foreign key and
 * copy a parent's key into child rows.
 */
using System.Collections;
using System.Data;
using System.Linq;
using System.Data.SqlClient;

namespace ReservationInterface
{
    public class ReservationInterfaceBaseModel : CaltaVik.AbstractModel
    {
        /// <summary>
        /// Uses the import user of the first active center, and only if that user is active;
        /// otherwise the table stays empty and the two properties below throw.
        /// </summary>
        private const string SQL_GETCENTERIMPORTUSEROFFICETECHID = "SELECT user_office_TechId, user_TechId FROM istUser WHERE user_SysActive = 1 AND user_TechId = (SELECT TOP 1 center_ImportUser_TechId FROM istCenter WHERE center_SysActive = 1)";
        private const string CENTERIMPORTUSERTECHID_NOTSET = "Importáló felhasználó nincs beállítva";

        private DataTable importuserTable = new DataTable();
        protected DataTable centerTable;
        protected ReservationInterfaceBaseModel parentModel;

        /// <summary>
        /// CurrentRows leaves out deleted rows, and each read returns a new array.
        /// </summary>
        public DataRow[] TableCurrentRows
        {
            get
            {
                return Table.Select("", "", DataViewRowState.CurrentRows);
            }
        }
        
        /// <summary>
        /// Reads the first row of the table filled in the constructor, so all models share one
        /// import user per instance.
        /// </summary>
        protected int ImportUserTechId
        {
            get
            {
                if (importuserTable.Rows.Count > 0)
                    return (int)importuserTable.Rows[0]["user_TechId"];
                else
                    throw new ResException(CENTERIMPORTUSERTECHID_NOTSET);
            }
        }

        protected int ImportOfficeTechId
        {
            get
            {
                if (importuserTable.Rows.Count > 0)
                    return (int)importuserTable.Rows[0]["user_office_TechId"];
                else
                    throw new ResException(CENTERIMPORTUSERTECHID_NOTSET);
            }
        }

        public ReservationInterfaceBaseModel(SqlConnection conn)
            : this(conn, null, null)
        {
        }

        public ReservationInterfaceBaseModel(SqlConnection conn, DataTable centerTable, ReservationInterfaceBaseModel parent)
            : base(conn)
        {
            this.centerTable = centerTable;
            this.parentModel = parent;

            FillAssistantTable(SQL_GETCENTERIMPORTUSEROFFICETECHID, importuserTable);

        }

        /// <summary>
        /// -1 is a special default: with -1, no row means a ResException; any other default is
        /// returned instead. Example: CashReceiptModel passes 0 and gets 0. The found value must be
        /// an int, or the cast throws.
        /// </summary>
        protected int GetKeyFromDatabase(string sql, string fieldname, string exceptionmessage, int defaultvalue)
        {
            DataTable datatable = new DataTable();
           
            CaltaVik.Globals.ExecuteReader(sql, Connection, datatable, true, null, -1);

            if (datatable.Rows.Count > 0)
            {
                return (int)datatable.Rows[0][fieldname];
            }
            else
            {
                if (defaultvalue == -1)
                {
                    throw new ResException(exceptionmessage);
                }
                else
                {
                    return defaultvalue;
                }   
            }

        }

        protected int GetKeyFromDatabase(string sql, string fieldname, string exceptionmessage)
        {
            return GetKeyFromDatabase(sql, fieldname, exceptionmessage, -1);
        }

        /// <summary>
        /// A value of -1 or below counts as unset, and the first such row throws.
        /// </summary>
        protected void ExamineForeignKeys(string foreignkeyfieldname, string errormessage)
        { 
            foreach(DataRow dataRow in TableCurrentRows) 
            {
                if((int)dataRow[foreignkeyfieldname] <= -1)
                {
                    throw new ResException(errormessage);
                }
            }
        }

        /// <summary>
        /// Clear followed by AcceptChanges leaves no pending changes before the refill.
        /// </summary>
        protected void FillAssistantTable(string sql, DataTable table)
        {
            table.Clear();
            table.AcceptChanges();
            CaltaVik.Globals.ExecuteReader(sql, Connection, table, true, null, -1);
        }

        /// <summary>
        /// A null default means the value is required: no match throws errormessage. With a match,
        /// the first matching row's field is returned.
        /// </summary>
        protected object LookupInAssistantTable(string filter, DataTable table, string errormessage, string fieldname, object defaultvalue)
        {
            if (table.Select(filter).Length > 0)
            {
                return table.Select(filter)[0][fieldname];
            }
            else
            {
                if(defaultvalue == null)
                {
                    throw new ResException(errormessage);
                }
                else
                {
                    return defaultvalue;
                }
                
            }
        }


        protected object LookupInAssistantTable(string filter, DataTable table, string errormessage, string fieldname)
        {
            return LookupInAssistantTable(filter, table, errormessage, fieldname, null);
        }

        /// <summary>
        /// Requires exactly one match: none throws errormessage, and two or more throw a fixed
        /// message.
        /// </summary>
        protected DataRow GetDataRowFromAssistantTable(string filter, DataTable table, string errormessage)
        {
            DataRow[] datarows = table.Select(filter);

            if (datarows.Length == 0)
            {
                throw new ResException(errormessage);
            }
            else if (datarows.Length > 1)
            {
                throw new ResException("GetDataRowFromAssistantTable() több sor");
            }

            return datarows[0];
        }

        public virtual void SetFieldsFromParentRow(DataRow parentRow) { }

        /// <summary>
        /// Recurses depth-first through every child model, clearing each table and accepting the
        /// changes.
        /// </summary>
        public void ClearModelAndChildrenTables()
        {
            Table.Clear();
            Table.AcceptChanges();

            foreach(ReservationInterfaceBaseModel model in Children.Keys)
            {
                model.ClearModelAndChildrenTables();
            }
        }

        /// <summary>
        /// The id is joined into the filter as text, for example "respass_res_TechId = 42", so it
        /// must be a valid literal.
        /// </summary>
        protected void FilteredLoadChildrenTable(string id)
        {
            foreach (DictionaryEntry entry in Children)
            {
                ((ReservationInterfaceBaseModel)entry.Key).FilteredLoad(((CaltaVik.ChildMapping)entry.Value).ForeignKeyName + " = " + id, "", null);
            }
        }

        /// <summary>
        /// Finds this model's mapping in the parent's Children and writes the parent's first
        /// current row's key into every row here. Nothing happens if there is no parent or no
        /// mapping. The parent must have at least one current row, or the index throws.
        /// </summary>
        protected void ReSetForeignKeys()
        {
            if (parentModel == null)
            {
                return;
            }

            CaltaVik.ChildMapping childmapping = null;
            foreach(DictionaryEntry entry in parentModel.Children)
            {
                if ((CaltaVik.AbstractModel)entry.Key == this)
                {
                    childmapping = ((CaltaVik.ChildMapping)entry.Value);
                }

            }

            if (childmapping == null)
                return;

            foreach (DataRow datarow in TableCurrentRows)
            {
                datarow[childmapping.ForeignKeyName] = parentModel.TableCurrentRows[0][childmapping.IdName];
            }
        }

    }
}
