/*
 * Declares a LINQ to SQL row type with three columns: a required decimal, a VarChar(8000) string
 * and a VarChar(200) string. The mapper builds it through the parameterless constructor and
 * Storage fields, and setters assign only on change.
 */
#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
    using System;
	
	
	
	public partial class prc_Select_271_Dept_REFResult
	{
		
		/// <summary>
		/// Plain decimal for Decimal(18,0) NOT NULL, so it holds whole numbers and reads 0 on an
		/// instance made in code.
		/// </summary>
		private decimal _N_ID;
		
		private string _VC_Value;
		
		private string _VC_User_ID;
		
		public prc_Select_271_Dept_REFResult()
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
		/// Up to 8000 characters can arrive from the database; the property applies no limit of its
		/// own.
		/// </summary>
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
#pragma warning restore 1591
