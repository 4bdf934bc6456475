/*
 * Maps rows of the dbo.tbl_Module_Master table to objects for LINQ to SQL. The TableAttribute
 * binds the class to the table, and each ColumnAttribute binds a property to a column and names
 * the private field that LINQ to SQL reads and writes directly when it loads or saves a row. The
 * class holds no logic beyond plain field storage.
 */
using System;
using System.Data.Linq;
using System.Data.Linq.Mapping;

namespace ERAReader.DAL.DataAccess
{
    #region Table

    [global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Module_Master")]
    public class tbl_Module_Master
    {
		private byte _TI_Module_ID;
		
		private string _VC_Module_Name;
		
		private string _VC_Module_Desc;

        private System.Nullable<bool> _B_Module_Is_Standard;

        public tbl_Module_Master()
        {
        }

        /// <summary>
        /// The database assigns this identity value, so LINQ to SQL leaves it out of inserts, and
        /// AutoSync.Always copies the stored value back into the field after each insert or update;
        /// a new object holds 0 until then. TinyInt allows 0 through 255, which matches byte.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_TI_Module_ID", AutoSync=AutoSync.Always, DbType="TinyInt NOT NULL IDENTITY", IsDbGenerated=true)]
        public byte TI_Module_ID
        {
            get
            {
                return this._TI_Module_ID;
            }
            set
            {
                if ((this._TI_Module_ID != value))
                {
                    this._TI_Module_ID = value;
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Module_Name", DbType="VarChar(50)")]
        public string VC_Module_Name
        {
            get
            {
                return this._VC_Module_Name;
            }
            set
            {
                if ((this._VC_Module_Name != value))
                {
                    this._VC_Module_Name = value;
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Module_Desc", DbType="VarChar(50)")]
        public string VC_Module_Desc
        {
            get
            {
                return this._VC_Module_Desc;
            }
            set
            {
                if ((this._VC_Module_Desc != value))
                {
                    this._VC_Module_Desc = value;
                }
            }
        }

        /// <summary>
        /// The Bit column has no NOT NULL, so a row can hold SQL NULL, which loads here as a null
        /// bool? rather than false.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Module_Is_Standard", DbType="Bit")]
        public System.Nullable<bool> B_Module_Is_Standard
        {
            get
            {
                return this._B_Module_Is_Standard;
            }
            set
            {
                if ((this._B_Module_Is_Standard != value))
                {
                    this._B_Module_Is_Standard = value;
                }
            }
        }
    }

    #endregion

}
