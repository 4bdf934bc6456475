/*
 * Holds one row of dbo.tbl_In_Client_Pro_Liability_Ins_Carrier for LINQ to SQL, with one property
 * per column over a private field named in its Storage setting. The properties only store and
 * return values. No length, range or format check runs here, so the column types declared in the
 * attributes are the only limits, and the database applies them when the row is written. The key
 * N_PLI_ID is generated by the database. N_Client_IDF is a plain nullable number column, with no
 * association declared in this class.
 */
using System;
using System.Data.Linq;
using System.Data.Linq.Mapping;
namespace ERAReader.DAL.DataAccess
{
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_In_Client_Pro_Liability_Ins_Carrier")]
	public class tbl_In_Client_Pro_Liability_Ins_Carrier
	{
		
		/// <summary>
		/// Stays 0 on an object built with the empty constructor until the database generates the
		/// identity.
		/// </summary>
		private decimal _N_PLI_ID;
		
		private System.Nullable<decimal> _N_Client_IDF;
		
		private string _VC_Carrier_Name;
		
		private string _VC_Address_1;
		
		private string _VC_Address_2;
		
		private string _VC_Country;
		
		private string _VC_PO_Box;
		
		private string _VC_Zip_Code;
		
		private string _VC_State;
		
		private string _VC_City;
		
		private string _VC_Phone1;
		
		private string _VC_Phone_Type1;
		
		private string _VC_Phone2;
		
		private string _VC_Phone_Type2;
		
		private string _VC_Phone3;
		
		private string _VC_Phone_Type3;
		
		private string _VC_Policy_Num;
		
		private System.Nullable<System.DateTime> _SDT_Orig_Eff_Date;
		
		private System.Nullable<System.DateTime> _SDT_Curr_Eff_Date;
		
		private System.Nullable<System.DateTime> _SDT_Curr_Exp_Date;
		
		private System.Nullable<decimal> _N_Amt_Cov_Occ;
		
		private System.Nullable<decimal> _N_Amt_Cov_Agg;
		
		private string _VC_Ind_Cov;
		
		/// <summary>
		/// Leaves every field at its default, so strings and nullable columns start null and the
		/// key starts at 0.
		/// </summary>
		public tbl_In_Client_Pro_Liability_Ins_Carrier()
		{
		}
		
		/// <summary>
		/// IsDbGenerated keeps LINQ to SQL from sending this value on insert, and AutoSync.Always
		/// copies the generated identity back after each insert and update.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_PLI_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_PLI_ID
		{
			get
			{
				return this._N_PLI_ID;
			}
			set
			{
				if ((this._N_PLI_ID != value))
				{
					this._N_PLI_ID = value;
				}
			}
		}
		
		/// <summary>
		/// Decimal(18,0) holds whole numbers only, though the C# decimal type behind it can carry
		/// fractions.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Client_IDF", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Client_IDF
		{
			get
			{
				return this._N_Client_IDF;
			}
			set
			{
				// Nullable comparison here is lifted, so assigning null to a field that is already
				// null does nothing, while null against a value counts as a change.
				if ((this._N_Client_IDF != value))
				{
					this._N_Client_IDF = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Carrier_Name", DbType="VarChar(50)")]
		public string VC_Carrier_Name
		{
			get
			{
				return this._VC_Carrier_Name;
			}
			set
			{
				// String inequality compares characters exactly, so replacing "ABC" with "abc" is
				// a change and is assigned.
				if ((this._VC_Carrier_Name != value))
				{
					this._VC_Carrier_Name = value;
				}
			}
		}
		
		/// <summary>
		/// VarChar(75) limits the stored text, but the setter accepts a string of any length, so an
		/// overlong value is left for the database to deal with when the row is written.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Address_1", DbType="VarChar(75)")]
		public string VC_Address_1
		{
			get
			{
				return this._VC_Address_1;
			}
			set
			{
				if ((this._VC_Address_1 != value))
				{
					this._VC_Address_1 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Address_2", DbType="VarChar(75)")]
		public string VC_Address_2
		{
			get
			{
				return this._VC_Address_2;
			}
			set
			{
				if ((this._VC_Address_2 != value))
				{
					this._VC_Address_2 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Country", DbType="VarChar(30)")]
		public string VC_Country
		{
			get
			{
				return this._VC_Country;
			}
			set
			{
				if ((this._VC_Country != value))
				{
					this._VC_Country = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_PO_Box", DbType="VarChar(10)")]
		public string VC_PO_Box
		{
			get
			{
				return this._VC_PO_Box;
			}
			set
			{
				if ((this._VC_PO_Box != value))
				{
					this._VC_PO_Box = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Zip_Code", DbType="VarChar(10)")]
		public string VC_Zip_Code
		{
			get
			{
				return this._VC_Zip_Code;
			}
			set
			{
				if ((this._VC_Zip_Code != value))
				{
					this._VC_Zip_Code = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_State", DbType="VarChar(30)")]
		public string VC_State
		{
			get
			{
				return this._VC_State;
			}
			set
			{
				if ((this._VC_State != value))
				{
					this._VC_State = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_City", DbType="VarChar(50)")]
		public string VC_City
		{
			get
			{
				return this._VC_City;
			}
			set
			{
				if ((this._VC_City != value))
				{
					this._VC_City = value;
				}
			}
		}
		
		/// <summary>
		/// Three phone numbers are held at 20 characters each, and each has its own 15-character
		/// type column. The class does not check that a number and its type are set together.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Phone1", DbType="VarChar(20)")]
		public string VC_Phone1
		{
			get
			{
				return this._VC_Phone1;
			}
			set
			{
				if ((this._VC_Phone1 != value))
				{
					this._VC_Phone1 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Phone_Type1", DbType="VarChar(15)")]
		public string VC_Phone_Type1
		{
			get
			{
				return this._VC_Phone_Type1;
			}
			set
			{
				if ((this._VC_Phone_Type1 != value))
				{
					this._VC_Phone_Type1 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Phone2", DbType="VarChar(20)")]
		public string VC_Phone2
		{
			get
			{
				return this._VC_Phone2;
			}
			set
			{
				if ((this._VC_Phone2 != value))
				{
					this._VC_Phone2 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Phone_Type2", DbType="VarChar(15)")]
		public string VC_Phone_Type2
		{
			get
			{
				return this._VC_Phone_Type2;
			}
			set
			{
				if ((this._VC_Phone_Type2 != value))
				{
					this._VC_Phone_Type2 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Phone3", DbType="VarChar(20)")]
		public string VC_Phone3
		{
			get
			{
				return this._VC_Phone3;
			}
			set
			{
				if ((this._VC_Phone3 != value))
				{
					this._VC_Phone3 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Phone_Type3", DbType="VarChar(15)")]
		public string VC_Phone_Type3
		{
			get
			{
				return this._VC_Phone_Type3;
			}
			set
			{
				if ((this._VC_Phone_Type3 != value))
				{
					this._VC_Phone_Type3 = value;
				}
			}
		}
		
		/// <summary>
		/// The policy number is free text of up to 50 characters rather than a number column, so
		/// leading zeros and letters are kept.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Policy_Num", DbType="VarChar(50)")]
		public string VC_Policy_Num
		{
			get
			{
				return this._VC_Policy_Num;
			}
			set
			{
				if ((this._VC_Policy_Num != value))
				{
					this._VC_Policy_Num = value;
				}
			}
		}
		
		/// <summary>
		/// SmallDateTime has a narrower range than DateTime and rounds to whole minutes, so a
		/// default DateTime value or a time with seconds is not stored as given.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Orig_Eff_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Orig_Eff_Date
		{
			get
			{
				return this._SDT_Orig_Eff_Date;
			}
			set
			{
				if ((this._SDT_Orig_Eff_Date != value))
				{
					this._SDT_Orig_Eff_Date = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Curr_Eff_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Curr_Eff_Date
		{
			get
			{
				return this._SDT_Curr_Eff_Date;
			}
			set
			{
				if ((this._SDT_Curr_Eff_Date != value))
				{
					this._SDT_Curr_Eff_Date = value;
				}
			}
		}
		
		/// <summary>
		/// Nothing here keeps the expiry after the current effective date, and either one may be
		/// null or set without the other.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Curr_Exp_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Curr_Exp_Date
		{
			get
			{
				return this._SDT_Curr_Exp_Date;
			}
			set
			{
				if ((this._SDT_Curr_Exp_Date != value))
				{
					this._SDT_Curr_Exp_Date = value;
				}
			}
		}
		
		/// <summary>
		/// Decimal(18,2) keeps two fractional digits and up to 16 digits before the point, so an
		/// amount such as 1000.505 cannot be stored exactly.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Amt_Cov_Occ", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> N_Amt_Cov_Occ
		{
			get
			{
				return this._N_Amt_Cov_Occ;
			}
			set
			{
				if ((this._N_Amt_Cov_Occ != value))
				{
					this._N_Amt_Cov_Occ = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Amt_Cov_Agg", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> N_Amt_Cov_Agg
		{
			get
			{
				return this._N_Amt_Cov_Agg;
			}
			set
			{
				if ((this._N_Amt_Cov_Agg != value))
				{
					this._N_Amt_Cov_Agg = value;
				}
			}
		}
		
		/// <summary>
		/// A 10-character text column whose setter stores any string, with no check of its content.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Ind_Cov", DbType="VarChar(10)")]
		public string VC_Ind_Cov
		{
			get
			{
				return this._VC_Ind_Cov;
			}
			set
			{
				if ((this._VC_Ind_Cov != value))
				{
					this._VC_Ind_Cov = value;
				}
			}
		}
	}
}
