#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System;

	/// <summary>
	/// Entity for dbo.tbl_Client_Pro_Liability_Ins_Carrier, keyed by the identity N_PLI_ID. The
	/// nullable N_Client_IDF value is the only column it shares with the other two classes that
	/// could relate rows across tables. The other columns are an address, three phone/type pairs, a
	/// policy number, three SmallDateTime columns and two Decimal(18,2) amounts. None of the
	/// classes implements change notification, so a DataContext finds edits by comparing each
	/// tracked object with a copy of its values taken when it was loaded or attached.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Client_Pro_Liability_Ins_Carrier")]
	public class tbl_Client_Pro_Liability_Ins_Carrier
	{
		
		/// <summary>
		/// Backing field of the identity key. It is 0 on a new instance unless assigned, and after
		/// an insert it receives the generated value.
		/// </summary>
		private decimal _N_PLI_ID;
		
		/// <summary>
		/// Nullable because the column is not declared NOT NULL. A null here is saved as a database
		/// NULL, not as 0.
		/// </summary>
		private System.Nullable<decimal> _N_Client_IDF;
		
		private string _VC_Carrier_Name;
		
		private string _VC_Address_1;
		
		private string _VC_Address_2;
		
		private string _VC_Country;
		
		private string _VC_PO_Box;
		
		private string _VC_Zip_Code;
		
		private string _VC_State;
		
		private string _VC_City;
		
		/// <summary>
		/// The three phone numbers and their type labels are six separate columns. Nothing in this
		/// class requires a type when a number is set, or a number when a type is set.
		/// </summary>
		private string _VC_Phone1;
		
		private string _VC_Phone_Type1;
		
		private string _VC_Phone2;
		
		private string _VC_Phone_Type2;
		
		private string _VC_Phone3;
		
		private string _VC_Phone_Type3;
		
		private string _VC_Policy_Num;
		
		/// <summary>
		/// The date fields are nullable so that an empty column maps to null rather than to a
		/// default DateTime. A SmallDateTime column could not store DateTime.MinValue.
		/// </summary>
		private System.Nullable<System.DateTime> _SDT_Orig_Eff_Date;
		
		private System.Nullable<System.DateTime> _SDT_Curr_Eff_Date;
		
		private System.Nullable<System.DateTime> _SDT_Curr_Exp_Date;
		
		private System.Nullable<decimal> _N_Amt_Cov_Occ;
		
		private System.Nullable<decimal> _N_Amt_Cov_Agg;
		
		private string _VC_Ind_Cov;
		
		/// <summary>
		/// LINQ to SQL creates instances through this parameterless constructor when it reads rows.
		/// It sets nothing, so the key starts at 0 and every other field starts at null.
		/// </summary>
		public tbl_Client_Pro_Liability_Ins_Carrier()
		{
		}
		
		/// <summary>
		/// IsDbGenerated keeps LINQ to SQL from sending this value on insert. AutoSync.Always makes
		/// it read the value back after every insert and update. So a new object whose key was 0
		/// holds the table's identity value once SubmitChanges returns. Decimal(18,0) means whole
		/// numbers only, up to 18 digits.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_PLI_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_PLI_ID
		{
			get
			{
				return this._N_PLI_ID;
			}
			set
			{
				// The inequality test only skips a redundant write. No notification or other side
				// effect follows in either branch.
				if ((this._N_PLI_ID != value))
				{
					this._N_PLI_ID = value;
				}
			}
		}
		
		/// <summary>
		/// No ColumnAttribute in these classes gives a Name, so each property name is used as the
		/// column name. Renaming a property changes the column LINQ to SQL queries.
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
				// This is the lifted != on Nullable<decimal>. Null against null compares equal and
				// skips the write, while null against 5 compares unequal and stores the 5.
				if ((this._N_Client_IDF != value))
				{
					this._N_Client_IDF = value;
				}
			}
		}
		
		/// <summary>
		/// The setter accepts strings of any length. The VarChar(50) limit is known only to this
		/// mapping and to the table itself.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Carrier_Name", DbType="VarChar(50)")]
		public string VC_Carrier_Name
		{
			get
			{
				return this._VC_Carrier_Name;
			}
			set
			{
				// String != compares content. Assigning an equal string held in a different
				// instance therefore leaves the existing reference in place.
				if ((this._VC_Carrier_Name != value))
				{
					this._VC_Carrier_Name = value;
				}
			}
		}
		
		/// <summary>
		/// VarChar is a non-Unicode type, so text is stored in the database's code page. Characters
		/// outside that code page may not come back as they were written.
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
		/// The policy number is free text of up to 50 characters, with no format check on
		/// assignment.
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
		/// SmallDateTime keeps minutes but not seconds. SQL Server rounds to the nearest minute, so
		/// a time of 10:15:40 is stored as 10:16.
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
		/// The effective and expiration columns are independent. Nothing here requires the
		/// expiration to fall after either effective date, and any of the three may be null.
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
		/// Decimal(18,2) allows 18 digits in all, two of them after the point, which leaves 16
		/// digits before it. The C# decimal can carry more places than the column keeps, so a value
		/// such as 100.555 does not keep its third decimal place once stored.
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
		
		/// <summary>
		/// Uses the same Decimal(18,2) rules as N_Amt_Cov_Occ. No code here relates the two amounts
		/// to each other.
		/// </summary>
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
	
	/// <summary>
	/// Entity for dbo.tbl_Client_Provider, keyed by the identity N_PRO_ID. It carries the same
	/// nullable N_Client_IDF column as the other two classes. Its other columns are name,
	/// identifier, state and contact fields, and many of them are declared VarChar(5000), far wider
	/// than the 15–100 character columns around them.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Client_Provider")]
	public class tbl_Client_Provider
	{
		
		private decimal _N_PRO_ID;
		
		private System.Nullable<decimal> _N_Client_IDF;
		
		private string _VC_Salutation;
		
		private string _VC_First_Name;
		
		private string _VC_Last_Name;
		
		private string _VC_Gender;
		
		/// <summary>
		/// Typed string, not DateTime, because the column is mapped as VarChar(5000). Whatever text
		/// is assigned is stored as given, with no parsing.
		/// </summary>
		private string _SDT_DOB;
		
		private string _VC_SSN;
		
		private string _VC_Credentials;
		
		private string _VC_Speciality_Taxonomy;
		
		private string _VC_Practice_Type;
		
		private string _VC_AX_Provider_ID;
		
		private string _VC_Phone1;
		
		private string _VC_Phone_Type1;
		
		private string _VC_Phone2;
		
		private string _VC_Phone_Type2;
		
		private string _VC_Phone3;
		
		private string _VC_Phone_Type3;
		
		private string _VC_Email_ID;
		
		private string _VC_NPI;
		
		private string _VC_Tax_ID;
		
		private string _VC_CLIA_Location;
		
		private string _VC_Licence_State;
		
		private string _VC_DEA_State;
		
		private string _VC_CDS_State;
		
		private string _VC_CHAQ_State;
		
		/// <summary>
		/// Declared last among the fields, but field order plays no part in the mapping. Each
		/// property is matched to its column by name.
		/// </summary>
		private string _VC_Middle_Name;
		
		/// <summary>
		/// As in the other classes, this constructor leaves N_PRO_ID at 0 and every string field
		/// null until a row is loaded or values are assigned.
		/// </summary>
		public tbl_Client_Provider()
		{
		}
		
		/// <summary>
		/// Follows the same identity pattern as N_PLI_ID. The key is 0 before insert and is filled
		/// from the database by AutoSync.Always afterwards.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_PRO_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_PRO_ID
		{
			get
			{
				return this._N_PRO_ID;
			}
			set
			{
				if ((this._N_PRO_ID != value))
				{
					this._N_PRO_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Client_IDF", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Client_IDF
		{
			get
			{
				return this._N_Client_IDF;
			}
			set
			{
				if ((this._N_Client_IDF != value))
				{
					this._N_Client_IDF = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Salutation", DbType="VarChar(20)")]
		public string VC_Salutation
		{
			get
			{
				return this._VC_Salutation;
			}
			set
			{
				if ((this._VC_Salutation != value))
				{
					this._VC_Salutation = value;
				}
			}
		}
		
		/// <summary>
		/// VarChar(5000) lets first and last names each hold up to 5000 single-byte characters. The
		/// middle name column allows only 50.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_First_Name", DbType="VarChar(5000)")]
		public string VC_First_Name
		{
			get
			{
				return this._VC_First_Name;
			}
			set
			{
				if ((this._VC_First_Name != value))
				{
					this._VC_First_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Last_Name", DbType="VarChar(5000)")]
		public string VC_Last_Name
		{
			get
			{
				return this._VC_Last_Name;
			}
			set
			{
				if ((this._VC_Last_Name != value))
				{
					this._VC_Last_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Gender", DbType="VarChar(15)")]
		public string VC_Gender
		{
			get
			{
				return this._VC_Gender;
			}
			set
			{
				if ((this._VC_Gender != value))
				{
					this._VC_Gender = value;
				}
			}
		}
		
		/// <summary>
		/// Compared and stored as text. Two different spellings of the same day are different
		/// values to the setter's != test and to the column, and sorting on this column sorts text,
		/// not dates.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_DOB", DbType="VarChar(5000)")]
		public string SDT_DOB
		{
			get
			{
				return this._SDT_DOB;
			}
			set
			{
				if ((this._SDT_DOB != value))
				{
					this._SDT_DOB = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_SSN", DbType="VarChar(5000)")]
		public string VC_SSN
		{
			get
			{
				return this._VC_SSN;
			}
			set
			{
				if ((this._VC_SSN != value))
				{
					this._VC_SSN = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Credentials", DbType="VarChar(50)")]
		public string VC_Credentials
		{
			get
			{
				return this._VC_Credentials;
			}
			set
			{
				if ((this._VC_Credentials != value))
				{
					this._VC_Credentials = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Speciality_Taxonomy", DbType="VarChar(5000)")]
		public string VC_Speciality_Taxonomy
		{
			get
			{
				return this._VC_Speciality_Taxonomy;
			}
			set
			{
				if ((this._VC_Speciality_Taxonomy != value))
				{
					this._VC_Speciality_Taxonomy = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Practice_Type", DbType="VarChar(50)")]
		public string VC_Practice_Type
		{
			get
			{
				return this._VC_Practice_Type;
			}
			set
			{
				if ((this._VC_Practice_Type != value))
				{
					this._VC_Practice_Type = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_AX_Provider_ID", DbType="VarChar(50)")]
		public string VC_AX_Provider_ID
		{
			get
			{
				return this._VC_AX_Provider_ID;
			}
			set
			{
				if ((this._VC_AX_Provider_ID != value))
				{
					this._VC_AX_Provider_ID = value;
				}
			}
		}
		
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Email_ID", DbType="VarChar(100)")]
		public string VC_Email_ID
		{
			get
			{
				return this._VC_Email_ID;
			}
			set
			{
				if ((this._VC_Email_ID != value))
				{
					this._VC_Email_ID = value;
				}
			}
		}
		
		/// <summary>
		/// The NPI, tax, CLIA and state columns below all use the same VarChar(5000) string
		/// mapping. None of them has a format or length check in this class.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_NPI", DbType="VarChar(5000)")]
		public string VC_NPI
		{
			get
			{
				return this._VC_NPI;
			}
			set
			{
				if ((this._VC_NPI != value))
				{
					this._VC_NPI = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Tax_ID", DbType="VarChar(5000)")]
		public string VC_Tax_ID
		{
			get
			{
				return this._VC_Tax_ID;
			}
			set
			{
				if ((this._VC_Tax_ID != value))
				{
					this._VC_Tax_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_CLIA_Location", DbType="VarChar(5000)")]
		public string VC_CLIA_Location
		{
			get
			{
				return this._VC_CLIA_Location;
			}
			set
			{
				if ((this._VC_CLIA_Location != value))
				{
					this._VC_CLIA_Location = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Licence_State", DbType="VarChar(5000)")]
		public string VC_Licence_State
		{
			get
			{
				return this._VC_Licence_State;
			}
			set
			{
				if ((this._VC_Licence_State != value))
				{
					this._VC_Licence_State = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_DEA_State", DbType="VarChar(5000)")]
		public string VC_DEA_State
		{
			get
			{
				return this._VC_DEA_State;
			}
			set
			{
				if ((this._VC_DEA_State != value))
				{
					this._VC_DEA_State = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_CDS_State", DbType="VarChar(5000)")]
		public string VC_CDS_State
		{
			get
			{
				return this._VC_CDS_State;
			}
			set
			{
				if ((this._VC_CDS_State != value))
				{
					this._VC_CDS_State = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_CHAQ_State", DbType="VarChar(5000)")]
		public string VC_CHAQ_State
		{
			get
			{
				return this._VC_CHAQ_State;
			}
			set
			{
				if ((this._VC_CHAQ_State != value))
				{
					this._VC_CHAQ_State = value;
				}
			}
		}
		
		/// <summary>
		/// Unlike the first and last names, this column is VarChar(50).
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Middle_Name", DbType="VarChar(50)")]
		public string VC_Middle_Name
		{
			get
			{
				return this._VC_Middle_Name;
			}
			set
			{
				if ((this._VC_Middle_Name != value))
				{
					this._VC_Middle_Name = value;
				}
			}
		}
	}
	
	/// <summary>
	/// Entity for dbo.tbl_Client_Remit_Address, keyed by the identity N_RA_ID. Its address and
	/// phone columns have the same sizes as in the carrier class: VarChar(75) address lines,
	/// VarChar(10) PO box and zip, and VarChar(20) phones with VarChar(15) type labels. It adds a
	/// name and a nullable pair of SmallDateTime start and end dates.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Client_Remit_Address")]
	public class tbl_Client_Remit_Address
	{
		
		private decimal _N_RA_ID;
		
		private System.Nullable<decimal> _N_Client_IDF;
		
		private string _VC_Re_Client_Name;
		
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
		
		/// <summary>
		/// The start and end fields are separate nullable values. A row may have a start with no
		/// end, and nothing here checks their order.
		/// </summary>
		private System.Nullable<System.DateTime> _SDT_Start_Date;
		
		private System.Nullable<System.DateTime> _SDT_End_Date;
		
		public tbl_Client_Remit_Address()
		{
		}
		
		/// <summary>
		/// Identity key, generated by the database and read back after insert and update through
		/// AutoSync.Always. Do not assign it when inserting, since the assigned value is not sent.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_RA_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_RA_ID
		{
			get
			{
				return this._N_RA_ID;
			}
			set
			{
				if ((this._N_RA_ID != value))
				{
					this._N_RA_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Client_IDF", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Client_IDF
		{
			get
			{
				return this._N_Client_IDF;
			}
			set
			{
				// Lifted comparison, so assigning null to a field that is already null skips the
				// write.
				if ((this._N_Client_IDF != value))
				{
					this._N_Client_IDF = value;
				}
			}
		}
		
		/// <summary>
		/// Name column of this table, limited to 50 characters by the mapping only.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Re_Client_Name", DbType="VarChar(50)")]
		public string VC_Re_Client_Name
		{
			get
			{
				return this._VC_Re_Client_Name;
			}
			set
			{
				if ((this._VC_Re_Client_Name != value))
				{
					this._VC_Re_Client_Name = value;
				}
			}
		}
		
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
		/// Stored as SmallDateTime, so any seconds are rounded to the nearest minute, as with the
		/// carrier dates.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Start_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Start_Date
		{
			get
			{
				return this._SDT_Start_Date;
			}
			set
			{
				if ((this._SDT_Start_Date != value))
				{
					this._SDT_Start_Date = value;
				}
			}
		}
		
		/// <summary>
		/// Same SmallDateTime rules as SDT_Start_Date. A null end is saved as a database NULL.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_End_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_End_Date
		{
			get
			{
				return this._SDT_End_Date;
			}
			set
			{
				if ((this._SDT_End_Date != value))
				{
					this._SDT_End_Date = value;
				}
			}
		}
	}
}
#pragma warning restore 1591
