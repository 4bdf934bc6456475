#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
    using System;
	
	
	
	public partial class prc_S_VW_User_Master_LoginResult
	{
		
		private string _VC_Work_Group;
		
		private string _VC_Client_Name;
		
		/// <summary>
		/// Nullable because the Decimal(18,0) column has no NOT NULL, so a database NULL leaves
		/// HasValue false instead of turning into 0.
		/// </summary>
		private System.Nullable<decimal> _N_Client_ID;
		
		private string _VC_AX_Client_ID;
		
		private string _VC_UID;
		
		private string _VC_PWD;
		
		private string _UName;
		
		private System.Nullable<bool> _B_Is_Admin;
		
		private string _Num_User;

		private string _VC_IP_Address;

		/// <summary>
		/// The mapper needs this parameterless constructor; every field starts as null until values
		/// are written into it.
		/// </summary>
		public prc_S_VW_User_Master_LoginResult()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Work_Group", DbType="VarChar(50)")]
		public string VC_Work_Group
		{
			get
			{
				return this._VC_Work_Group;
			}
			set
			{
				// String != compares contents, so assigning an equal string held in a different
				// instance keeps the existing reference and changes nothing.
				if ((this._VC_Work_Group != value))
				{
					this._VC_Work_Group = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Client_Name", DbType="VarChar(5000)")]
		public string VC_Client_Name
		{
			get
			{
				return this._VC_Client_Name;
			}
			set
			{
				if ((this._VC_Client_Name != value))
				{
					this._VC_Client_Name = value;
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
				// Lifted comparison on decimal?: null != 5 is true and 5 is stored, while null !=
				// null is false and the field is left alone.
				if ((this._N_Client_ID != value))
				{
					this._N_Client_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_AX_Client_ID", DbType="VarChar(50)")]
		public string VC_AX_Client_ID
		{
			get
			{
				return this._VC_AX_Client_ID;
			}
			set
			{
				if ((this._VC_AX_Client_ID != value))
				{
					this._VC_AX_Client_ID = value;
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
					this._VC_UID = value;
				}
			}
		}
		
		/// <summary>
		/// The column is declared VarChar(200), but the setter accepts a string of any length; only
		/// the database side applies that width.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_PWD", DbType="VarChar(200)")]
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
					this._VC_PWD = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_UName", DbType="VarChar(102)")]
		public string UName
		{
			get
			{
				return this._UName;
			}
			set
			{
				if ((this._UName != value))
				{
					this._UName = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Admin", DbType="Bit")]
		public System.Nullable<bool> B_Is_Admin
		{
			get
			{
				return this._B_Is_Admin;
			}
			set
			{
				if ((this._B_Is_Admin != value))
				{
					this._B_Is_Admin = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Num_User", DbType="VarChar(50)")]
		public string Num_User
		{
			get
			{
				return this._Num_User;
			}
			set
			{
				if ((this._Num_User != value))
				{
					this._Num_User = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_IP_Address", DbType="VarChar(50)")]
		public string VC_IP_Address
		{
			get
			{
				return this._VC_IP_Address;
			}
			set
			{
				if ((this._VC_IP_Address != value))
				{
					this._VC_IP_Address = value;
				}
			}
		}
	}
}
#pragma warning restore 1591
