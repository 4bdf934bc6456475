/*
 * Maps rows of dbo.tbl_Audit_Trail to objects for LINQ to SQL. Each row records a login ID, a
 * description of up to 200 characters, a time, an IP address string and a numeric type.
 */
namespace ERAReader.DAL.DataAccess
{
    using System;
    using System.Data.Linq;
    using System.Data.Linq.Mapping;

    /// <summary>
    /// No member is marked IsPrimaryKey, so LINQ to SQL can read audit rows through this class but
    /// throws if asked to insert, update or delete one.
    /// </summary>
    [global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Audit_Trail")]
    public class tbl_Audit_Trail
    {
		
		private decimal _N_Audit_ID;
		
		private string _VC_Login_ID;
		
		private string _VC_Audit_Desc;
		
		private System.Nullable<System.DateTime> _SDT_Audit_Date;
		
		private string _VC_Audit_IP_Address;
		
		private System.Nullable<int> _VC_Audit_Type;
		
		public tbl_Audit_Trail()
		{
		}
		
		/// <summary>
		/// N_Audit_ID is an identity the database assigns. Because IsDbGenerated is set, a value
		/// placed here is not sent, and AutoSync.Always asks for it to be read back after writes.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Audit_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_Audit_ID
		{
			get
			{
				return this._N_Audit_ID;
			}
			set
			{
				if ((this._N_Audit_ID != value))
				{
					this._N_Audit_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Login_ID", DbType="VarChar(50)")]
		public string VC_Login_ID
		{
			get
			{
				return this._VC_Login_ID;
			}
			set
			{
				if ((this._VC_Login_ID != value))
				{
					this._VC_Login_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Audit_Desc", DbType="VarChar(200)")]
		public string VC_Audit_Desc
		{
			get
			{
				return this._VC_Audit_Desc;
			}
			set
			{
				if ((this._VC_Audit_Desc != value))
				{
					this._VC_Audit_Desc = value;
				}
			}
		}
		
		/// <summary>
		/// SmallDateTime rounds to the nearest minute, so two entries made seconds apart can show
		/// the same SDT_Audit_Date.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Audit_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Audit_Date
		{
			get
			{
				return this._SDT_Audit_Date;
			}
			set
			{
				if ((this._SDT_Audit_Date != value))
				{
					this._SDT_Audit_Date = value;
				}
			}
		}
		
		/// <summary>
		/// The address is free text of up to 50 characters in the database, and nothing here checks
		/// its format.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Audit_IP_Address", DbType="VarChar(50)")]
		public string VC_Audit_IP_Address
		{
			get
			{
				return this._VC_Audit_IP_Address;
			}
			set
			{
				if ((this._VC_Audit_IP_Address != value))
				{
					this._VC_Audit_IP_Address = value;
				}
			}
		}
		
		/// <summary>
		/// Despite the VC prefix, this column is an Int, mapped as a nullable int where null stands
		/// for NULL.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Audit_Type", DbType="Int")]
		public System.Nullable<int> VC_Audit_Type
		{
			get
			{
				return this._VC_Audit_Type;
			}
			set
			{
				if ((this._VC_Audit_Type != value))
				{
					this._VC_Audit_Type = value;
				}
			}
		}
    }
}
