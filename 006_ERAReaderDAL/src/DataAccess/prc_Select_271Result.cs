/*
 * Declares a LINQ to SQL row type for a wide result with twenty-five columns. They are two
 * VarChar(100) strings, thirteen EB_ columns, three REF_, three DTP_, one MSG_, one III_ and two
 * trailing strings. All are strings except EB_07, a nullable Decimal(12,2). The mapper creates
 * each row with the parameterless constructor and writes into the private fields named by Storage,
 * matching columns to properties by name, so the numbered suffixes must equal the result's column
 * names exactly. Setters store only changed values, raise no events and enforce none of the
 * declared lengths.
 */
#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
    using System;
	
	
	public partial class prc_Select_271Result
	{
		
		private string _VC_EB_Type;
		
		private string _VC_Service_Type;
		
		private string _EB_01;
		
		private string _EB_02;
		
		private string _EB_03;
		
		private string _EB_04;
		
		private string _EB_05;
		
		private string _EB_06;
		
		/// <summary>
		/// The only numeric field among the EB_ columns; Nullable&lt;decimal&gt; lets a NULL column
		/// give HasValue false instead of 0.
		/// </summary>
		private System.Nullable<decimal> _EB_07;
		
		private string _EB_08;
		
		private string _EB_09;
		
		private string _EB_10;
		
		private string _EB_11;
		
		private string _EB_12;
		
		private string _EB_13;
		
		/// <summary>
		/// The REF_ and DTP_ strings are declared at VarChar(500), ten times the width of the EB_
		/// strings.
		/// </summary>
		private string _REF_01;
		
		private string _REF_02;
		
		private string _REF_03;
		
		private string _DTP_01;
		
		private string _DTP_02;
		
		private string _DTP_03;
		
		private string _MSG_01;
		
		private string _III_01;
		
		private string _VC_Ind_Name;
		
		private string _VC_User_ID;
		
		/// <summary>
		/// The mapper needs this parameterless constructor; every field, EB_07 included, starts
		/// null.
		/// </summary>
		public prc_Select_271Result()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_EB_Type", DbType="VarChar(100)")]
		public string VC_EB_Type
		{
			get
			{
				return this._VC_EB_Type;
			}
			set
			{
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
		/// Decimal(12,2) allows ten digits before the point and two after, e.g. 1234567890.12; a
		/// value with more fraction digits assigned in code is stored unchanged, since the setter
		/// does no rounding.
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
				// Lifted != on decimal?: 0.00m != null is true, so a change from null to zero is
				// stored, while 5.00m != 5m is false because decimal equality ignores trailing
				// zeros, and the field keeps 5.00.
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
		/// Like the other string setters, this one takes any length even though the column is
		/// VarChar(500).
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
		/// VarChar(8000) is the largest fixed VarChar width in SQL Server; the string property
		/// itself has no cap.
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_III_01", DbType="VarChar(50)")]
		public string III_01
		{
			get
			{
				return this._III_01;
			}
			set
			{
				if ((this._III_01 != value))
				{
					this._III_01 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Ind_Name", DbType="VarChar(50)")]
		public string VC_Ind_Name
		{
			get
			{
				return this._VC_Ind_Name;
			}
			set
			{
				if ((this._VC_Ind_Name != value))
				{
					this._VC_Ind_Name = value;
				}
			}
		}
		
		/// <summary>
		/// VarChar(200), the same width declared for VC_User_ID in prc_Select_271_Dept_REFResult.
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
#pragma warning restore 1591
