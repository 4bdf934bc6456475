/*
 * Maps rows of the dbo.tbl_User_System table to objects for LINQ to SQL, with one property per
 * column, each backed by the private field named in its Storage setting. Every setter stores a
 * value only when it differs from the current one. It calls a Changing hook with the new value
 * before the store and a Changed hook after it. The hooks and OnCreated are partial methods that
 * another part of this partial class may implement. No property is marked IsPrimaryKey, so LINQ to
 * SQL can query this table but won't let a DataContext insert, update or delete its rows through
 * this class.
 */
using System;
using System.Data;
using System.Data.Linq;
using System.Data.Linq.Mapping;
using System.Data.Common;
using System.Linq.Expressions;

namespace ERAReader.DAL.DataAccess
{
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_User_System")]
	public partial class tbl_User_System
	{
		
		private decimal _N_ID;
		
		private string _VC_User_Login_ID;
		
		private string _VC_Client_Code;
		
		private string _VC_Registry_Code;
		
		private System.Nullable<bool> _B_Is_Active;
		
		public tbl_User_System()
		{
			OnCreated();
		}
		
		/// <summary>
		/// The database identity fills this column. AutoSync.Always has LINQ to SQL read the stored
		/// value back into the object whenever it saves the row, so a value set in code does not
		/// reach the column.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_ID
		{
			get
			{
				return this._N_ID;
			}
			set
			{
				// Decimal equality decides the change test. Setting 5.00m when 5m is stored counts
				// as no change, so the hooks don't run and the stored scale stays as it was.
				if ((this._N_ID != value))
				{
					this.On_N_IDChanging(value);
					this._N_ID = value;
					this.On_N_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Login_ID", DbType="VarChar(50)")]
		public string VC_User_Login_ID
		{
			get
			{
				return this._VC_User_Login_ID;
			}
			set
			{
				if ((this._VC_User_Login_ID != value))
				{
					this.On_VC_User_Login_IDChanging(value);
					this._VC_User_Login_ID = value;
					this.On_VC_User_Login_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Client_Code", DbType="VarChar(50)")]
		public string VC_Client_Code
		{
			get
			{
				return this._VC_Client_Code;
			}
			set
			{
				if ((this._VC_Client_Code != value))
				{
					this.On_VC_Client_CodeChanging(value);
					this._VC_Client_Code = value;
					this.On_VC_Client_CodeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Registry_Code", DbType="VarChar(50)")]
		public string VC_Registry_Code
		{
			get
			{
				return this._VC_Registry_Code;
			}
			set
			{
				if ((this._VC_Registry_Code != value))
				{
					this.On_VC_Registry_CodeChanging(value);
					this._VC_Registry_Code = value;
					this.On_VC_Registry_CodeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Active", DbType="Bit")]
		public System.Nullable<bool> B_Is_Active
		{
			get
			{
				return this._B_Is_Active;
			}
			set
			{
				// Nullable comparison treats null and false as different, so moving from false to
				// null runs both hooks, while null to null runs neither.
				if ((this._B_Is_Active != value))
				{
					this.On_B_Is_ActiveChanging(value);
					this._B_Is_Active = value;
					this.On_B_Is_ActiveChanged();
				}
			}
		}

        /// <summary>
        /// These are declared without a body. If no other part of the class implements one, the
        /// call to it and the evaluation of its argument are dropped, and the setters just compare
        /// and store.
        /// </summary>
        partial void OnCreated();
        partial void On_N_IDChanging(decimal value);
        partial void On_N_IDChanged();
        partial void On_VC_User_Login_IDChanging(string value);
        partial void On_VC_User_Login_IDChanged();
        partial void On_VC_Client_CodeChanging(string value);
        partial void On_VC_Client_CodeChanged();
        partial void On_VC_Registry_CodeChanging(string value);
        partial void On_VC_Registry_CodeChanged();
        partial void On_B_Is_ActiveChanging(System.Nullable<bool> value);
        partial void On_B_Is_ActiveChanged();
	}
}
