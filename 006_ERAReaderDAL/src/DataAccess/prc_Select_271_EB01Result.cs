/*
 * Receives one row of a stored procedure result. The row holds two type labels, thirteen numbered
 * EB values, three REF and three DTP values, one MSG value and a user identifier. Every column is
 * nullable, and EB_07 is the only numeric one; all the others are strings. LINQ to SQL fills the
 * Storage fields by column name after the empty constructor runs. Nothing in the type checks the
 * values or links them to each other.
 */
namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System;

	public partial class prc_Select_271_EB01Result
	{
		
		/// <summary>
		/// These are the backing fields. The Storage settings below point LINQ to SQL at these
		/// names, so renaming a field without updating its attribute breaks the mapping.
		/// </summary>
		private string _VC_EB_Type;
		
		private string _VC_Service_Type;
		
		private string _EB_01;
		
		private string _EB_02;
		
		private string _EB_03;
		
		private string _EB_04;
		
		private string _EB_05;
		
		private string _EB_06;
		
		/// <summary>
		/// The only non-string field, so it is declared as Nullable&lt;decimal&gt; to allow a NULL
		/// column.
		/// </summary>
		private System.Nullable<decimal> _EB_07;
		
		private string _EB_08;
		
		private string _EB_09;
		
		private string _EB_10;
		
		private string _EB_11;
		
		private string _EB_12;
		
		private string _EB_13;

		private string _REF_01;
		
		private string _REF_02;
		
		private string _REF_03;
		
		/// <summary>
		/// These are string columns, so whatever text the procedure returns is kept as is, with no
		/// parsing.
		/// </summary>
		private string _DTP_01;
		
		private string _DTP_02;
		
		private string _DTP_03;

		private string _MSG_01;
		
		private string _VC_User_ID;
		
		/// <summary>
		/// Leaves every field null until LINQ to SQL fills it.
		/// </summary>
		public prc_Select_271_EB01Result()
		{
		}
		
		/// <summary>
		/// Both type label columns allow up to 100 characters.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_EB_Type", DbType="VarChar(100)")]
		public string VC_EB_Type
		{
			get
			{
				return this._VC_EB_Type;
			}
			set
			{
				// String != compares contents, so assigning an equal string held in a different
				// instance keeps the old reference.
				if ((this._VC_EB_Type != value))
				{
					this._VC_EB_Type = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Service_Type", DbType="VarChar(100)")]
		public string VC_Service_Type
		{
			get
			{
				return this._VC_Service_Type;
			}
			set
			{
				if ((this._VC_Service_Type != value))
				{
					this._VC_Service_Type = value;
				}
			}
		}
		
		/// <summary>
		/// EB_01 to EB_13 each allow up to 50 characters, except EB_07, which is numeric.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EB_01", DbType="VarChar(50)")]
		public string EB_01
		{
			get
			{
				return this._EB_01;
			}
			set
			{
				if ((this._EB_01 != value))
				{
					this._EB_01 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EB_02", DbType="VarChar(50)")]
		public string EB_02
		{
			get
			{
				return this._EB_02;
			}
			set
			{
				if ((this._EB_02 != value))
				{
					this._EB_02 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EB_03", DbType="VarChar(50)")]
		public string EB_03
		{
			get
			{
				return this._EB_03;
			}
			set
			{
				if ((this._EB_03 != value))
				{
					this._EB_03 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EB_04", DbType="VarChar(50)")]
		public string EB_04
		{
			get
			{
				return this._EB_04;
			}
			set
			{
				if ((this._EB_04 != value))
				{
					this._EB_04 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EB_05", DbType="VarChar(50)")]
		public string EB_05
		{
			get
			{
				return this._EB_05;
			}
			set
			{
				if ((this._EB_05 != value))
				{
					this._EB_05 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EB_06", DbType="VarChar(50)")]
		public string EB_06
		{
			get
			{
				return this._EB_06;
			}
			set
			{
				if ((this._EB_06 != value))
				{
					this._EB_06 = value;
				}
			}
		}
		
		/// <summary>
		/// Decimal(12,2) allows ten digits before the point and two after, for example
		/// 1234567890.12. A NULL column arrives as null.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EB_07", DbType="Decimal(12,2)")]
		public System.Nullable<decimal> EB_07
		{
			get
			{
				return this._EB_07;
			}
			set
			{
				// This is a lifted comparison: null to null skips the assignment, while null to 0
				// counts as a change and stores 0. Decimal equality also ignores trailing zeros,
				// so assigning 5.0 over a stored 5.00 keeps 5.00.
				if ((this._EB_07 != value))
				{
					this._EB_07 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EB_08", DbType="VarChar(50)")]
		public string EB_08
		{
			get
			{
				return this._EB_08;
			}
			set
			{
				if ((this._EB_08 != value))
				{
					this._EB_08 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EB_09", DbType="VarChar(50)")]
		public string EB_09
		{
			get
			{
				return this._EB_09;
			}
			set
			{
				if ((this._EB_09 != value))
				{
					this._EB_09 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EB_10", DbType="VarChar(50)")]
		public string EB_10
		{
			get
			{
				return this._EB_10;
			}
			set
			{
				if ((this._EB_10 != value))
				{
					this._EB_10 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EB_11", DbType="VarChar(50)")]
		public string EB_11
		{
			get
			{
				return this._EB_11;
			}
			set
			{
				if ((this._EB_11 != value))
				{
					this._EB_11 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EB_12", DbType="VarChar(50)")]
		public string EB_12
		{
			get
			{
				return this._EB_12;
			}
			set
			{
				if ((this._EB_12 != value))
				{
					this._EB_12 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EB_13", DbType="VarChar(50)")]
		public string EB_13
		{
			get
			{
				return this._EB_13;
			}
			set
			{
				if ((this._EB_13 != value))
				{
					this._EB_13 = value;
				}
			}
		}

		
		/// <summary>
		/// The REF and DTP columns each allow up to 500 characters, ten times the width of the EB
		/// strings.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_REF_01", DbType="VarChar(500)")]
		public string REF_01
		{
			get
			{
				return this._REF_01;
			}
			set
			{
				if ((this._REF_01 != value))
				{
					this._REF_01 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_REF_02", DbType="VarChar(500)")]
		public string REF_02
		{
			get
			{
				return this._REF_02;
			}
			set
			{
				if ((this._REF_02 != value))
				{
					this._REF_02 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_REF_03", DbType="VarChar(500)")]
		public string REF_03
		{
			get
			{
				return this._REF_03;
			}
			set
			{
				if ((this._REF_03 != value))
				{
					this._REF_03 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_DTP_01", DbType="VarChar(500)")]
		public string DTP_01
		{
			get
			{
				return this._DTP_01;
			}
			set
			{
				if ((this._DTP_01 != value))
				{
					this._DTP_01 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_DTP_02", DbType="VarChar(500)")]
		public string DTP_02
		{
			get
			{
				return this._DTP_02;
			}
			set
			{
				if ((this._DTP_02 != value))
				{
					this._DTP_02 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_DTP_03", DbType="VarChar(500)")]
		public string DTP_03
		{
			get
			{
				return this._DTP_03;
			}
			set
			{
				if ((this._DTP_03 != value))
				{
					this._DTP_03 = value;
				}
			}
		}

		/// <summary>
		/// VarChar(8000) is the largest fixed length SQL Server allows for varchar, which makes
		/// this the widest column in the type.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_MSG_01", DbType="VarChar(8000)")]
		public string MSG_01
		{
			get
			{
				return this._MSG_01;
			}
			set
			{
				if ((this._MSG_01 != value))
				{
					this._MSG_01 = value;
				}
			}
		}
		
		/// <summary>
		/// Same VarChar(200) user identifier column as in prc_Select_271_LSResult and
		/// prc_Select_271_Sub_REFResult.
		/// </summary>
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
