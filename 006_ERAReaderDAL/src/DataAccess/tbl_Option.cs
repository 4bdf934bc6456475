/*
 * Maps rows of dbo.tbl_Options for LINQ to SQL, even though the class is named tbl_Option. Each
 * property is bound to a column through the private field named in its Storage.
 */
using System;
using System.Data.Linq;
using System.Data.Linq.Mapping;

namespace ERAReader.DAL.DataAccess
{
    #region Table

    [global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Options")]
    public class tbl_Option
    {
		private decimal _N_OP_ID;
		
		private string _VC_OP_Name;
		
		private string _VC_OP_List;
        public tbl_Option()
        {
        }

        /// <summary>
        /// N_OP_ID is the only column here marked IsPrimaryKey, which LINQ to SQL uses to track row
        /// identity and to locate the row on update and delete. Being a database identity, it is
        /// left out of inserts and reloaded by AutoSync.Always after each insert and update.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_OP_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
        public decimal N_OP_ID
        {
            get
            {
                return this._N_OP_ID;
            }
            set
            {
                if ((this._N_OP_ID != value))
                {
                    this._N_OP_ID = value;
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_OP_Name", DbType="VarChar(50)")]
        public string VC_OP_Name
        {
            get
            {
                return this._VC_OP_Name;
            }
            set
            {
                if ((this._VC_OP_Name != value))
                {
                    this._VC_OP_Name = value;
                }
            }
        }

        /// <summary>
        /// VC_OP_List holds up to 200 characters as one string, and this class does no splitting or
        /// parsing of it.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_OP_List", DbType="VarChar(200)")]
        public string VC_OP_List
        {
            get
            {
                return this._VC_OP_List;
            }
            set
            {
                if ((this._VC_OP_List != value))
                {
                    this._VC_OP_List = value;
                }
            }
        }
    }

    #endregion
    
}
