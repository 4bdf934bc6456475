/*
 * Maps rows of dbo.tbl_User_Temp to objects for LINQ to SQL, holding an identity number, a
 * nullable client number, two strings and a nullable flag. Every setter follows one pattern. It
 * skips if the new value equals the current one. Otherwise it calls the Changing hook with the new
 * value while the field still holds the old one, stores the value, then calls the Changed hook. No
 * column is marked as primary key, so LINQ to SQL treats the table as read-only through this
 * class.
 */
using System;
using System.Data;
using System.Data.Linq;
using System.Data.Linq.Mapping;
using System.Data.Common;
using System.Linq.Expressions;

namespace ERAReader.DAL.DataAccess
{
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_User_Temp")]
	public partial class tbl_User_Temp
	{
		
		private decimal _N_ID;
		
		private System.Nullable<decimal> _N_Client_ID;
		
		private string _VC_UID;
		
		private string _VC_PWD;
		
		private System.Nullable<bool> _B_Is_Deleted;
		
		public tbl_User_Temp()
		{
			OnCreated();
		}
		
		/// <summary>
		/// IsDbGenerated means the database supplies this value. AutoSync.Always has LINQ to SQL
		/// copy it back into the object after any save.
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
				if ((this._N_ID != value))
				{
					this.On_N_IDChanging(value);
					this._N_ID = value;
					this.On_N_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Client_ID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Client_ID
		{
			get
			{
				return this._N_Client_ID;
			}
			set
			{
				// This is a lifted decimal comparison: null to 0 is a change, but 0 to 0.0 is not,
				// since decimal equality ignores scale.
				if ((this._N_Client_ID != value))
				{
					this.On_N_Client_IDChanging(value);
					this._N_Client_ID = value;
					this.On_N_Client_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_UID", DbType="VarChar(50)")]
		public string VC_UID
		{
			get
			{
				return this._VC_UID;
			}
			set
			{
				if ((this._VC_UID != value))
				{
					this.On_VC_UIDChanging(value);
					this._VC_UID = value;
					this.On_VC_UIDChanged();
				}
			}
		}
		
		/// <summary>
		/// Only the VarChar(1000) column type limits this value; the setter stores whatever string
		/// it receives.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_PWD", DbType="VarChar(1000)")]
		public string VC_PWD
		{
			get
			{
				return this._VC_PWD;
			}
			set
			{
				if ((this._VC_PWD != value))
				{
					this.On_VC_PWDChanging(value);
					this._VC_PWD = value;
					this.On_VC_PWDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Deleted", DbType="Bit")]
		public System.Nullable<bool> B_Is_Deleted
		{
			get
			{
				return this._B_Is_Deleted;
			}
			set
			{
				// Null, false and true are three distinct states here, and the hooks run only when
				// the value moves from one to another.
				if ((this._B_Is_Deleted != value))
				{
					this.On_B_Is_DeletedChanging(value);
					this._B_Is_Deleted = value;
					this.On_B_Is_DeletedChanged();
				}
			}
		}

        partial void OnCreated();
        partial void On_N_IDChanging(decimal value);
        partial void On_N_IDChanged();
        partial void On_N_Client_IDChanging(System.Nullable<decimal> value);
        partial void On_N_Client_IDChanged();
        partial void On_VC_UIDChanging(string value);
        partial void On_VC_UIDChanged();
        partial void On_VC_PWDChanging(string value);
        partial void On_VC_PWDChanged();
        partial void On_B_Is_DeletedChanging(System.Nullable<bool> value);
        partial void On_B_Is_DeletedChanged();
	}
}
