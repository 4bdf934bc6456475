/*
 * Receives one row of a stored procedure result: a required numeric identifier, a text value and a
 * user identifier. LINQ to SQL fills the Storage fields by column name after the empty constructor
 * runs.
 */
namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System;

	public partial class prc_Select_271_LSResult
	{
		
		private decimal _N_ID;

		private string _VC_Value;
		
		private string _VC_User_ID;
		
		public prc_Select_271_LSResult()
		{
		}
		
		/// <summary>
		/// Decimal(18,0) NOT NULL maps to a non-nullable decimal, and any whole number of up to 18
		/// digits fits exactly.
		/// </summary>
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Value", DbType="VarChar(8000)")]
		public string VC_Value
		{
			get
			{
				return this._VC_Value;
			}
			set
			{
				if ((this._VC_Value != value))
				{
					this._VC_Value = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_ID", DbType="VarChar(200)")]
		public string VC_User_ID
		{
			get
			{
				return this._VC_User_ID;
			}
			set
			{
				if ((this._VC_User_ID != value))
				{
					this._VC_User_ID = value;
				}
			}
		}
	}
}
