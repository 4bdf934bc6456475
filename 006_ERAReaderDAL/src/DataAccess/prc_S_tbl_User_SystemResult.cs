/*
 * Declares a LINQ to SQL row type with five columns: a required decimal, three VarChar(50) strings
 * and one nullable flag. Instances come from the mapper through the parameterless constructor and
 * the Storage fields, and setters assign only on change.
 */
#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
    using System;
	
	
	
	public partial class prc_S_tbl_User_SystemResult
	{
		
		/// <summary>
		/// Decimal(18,0) NOT NULL mapped to a plain decimal; it reads 0 until the mapper or a
		/// caller sets it.
		/// </summary>
		private decimal _N_ID;
		
		private string _VC_User_Login_ID;
		
		private string _VC_Client_Code;
		
		private string _VC_Registry_Code;
		
		/// <summary>
		/// bool? because the Bit column allows NULL; B_Is_Active == true is false both for false
		/// and for null.
		/// </summary>
		private System.Nullable<bool> _B_Is_Active;
		
		public prc_S_tbl_User_SystemResult()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_ID", DbType="Decimal(18,0) NOT NULL")]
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
					this._N_ID = value;
				}
			}
		}
		
		/// <summary>
		/// VarChar(50) here, whereas the same-named property in prc_S_tbl_User_LoginResult is
		/// declared VarChar(20) NOT NULL; copying values between the two should take the narrower
		/// width into account.
		/// </summary>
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
					this._VC_User_Login_ID = value;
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
					this._VC_Client_Code = value;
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
					this._VC_Registry_Code = value;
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
				if ((this._B_Is_Active != value))
				{
					this._B_Is_Active = value;
				}
			}
		}
	}
}
#pragma warning restore 1591
