/*
 * Holds one row of a LINQ to SQL query result with a client's name, N_Client_ID, VC_AX_Client_ID,
 * and the VC_UID and VC_PWD strings. Each property's ColumnAttribute names its private field as
 * Storage, and each setter writes only when the value changes.
 */
#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System;

	public class prc_S_tbl_Client_LoginResult
	{
		
		private string _VC_Client_Name;
		
		/// <summary>
		/// Unlike N_Client_ID in prc_S_tbl_Client_ChildsResult, this one is nullable and its DbType
		/// has no NOT NULL, so a row can carry null here; check HasValue before reading Value.
		/// </summary>
		private System.Nullable<decimal> _N_Client_ID;
		
		private string _VC_AX_Client_ID;
		
		private string _VC_UID;
		
		private string _VC_PWD;
		
		public prc_S_tbl_Client_LoginResult()
		{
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
		/// Maps VarChar(1000), the same width as VC_PWD in prc_S_tbl_Client_ChildsResult.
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
					this._VC_PWD = value;
				}
			}
		}
	}
}
#pragma warning restore 1591
