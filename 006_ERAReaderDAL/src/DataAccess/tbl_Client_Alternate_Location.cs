/*
 * Maps each row of dbo.tbl_Client_Alternate_Location to an object for LINQ to SQL: the
 * TableAttribute names the table and every ColumnAttribute binds one property to one column. When
 * a query runs, the DataContext creates the object through the empty constructor and writes each
 * column straight into the private field named by Storage, so the property setters are not used
 * when rows are loaded. The setters assign only when the value differs and raise no change events,
 * so the DataContext finds edits by comparing against the values it loaded. No format or length
 * checks happen here; the DbType on each column is the only limit stated.
 */
namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Client_Alternate_Location")]
	public class tbl_Client_Alternate_Location
	{
		/// <summary>
		/// Identity key set by the database; on a new object it stays 0 until an insert is
		/// submitted and the value is read back.
		/// </summary>
		private decimal _N_ALOC_ID;
		
		/// <summary>
		/// Nullable so that a NULL client reference loads as null instead of 0.
		/// </summary>
		private System.Nullable<decimal> _N_Client_IDF;
		
		private string _VC_NPI;
		
		private string _VC_CLIA;
		
		private string _VC_Address_1;
		
		private string _VC_Address_2;
		
		private string _VC_Country;
		
		private string _VC_PO_Box;

		/// <summary>
		/// Kept as text, so a code with leading zeros such as "01234" keeps them, and a ZIP+4 with
		/// a hyphen fits in the 10 characters.
		/// </summary>
		private string _VC_Zip_Code;
		
		private string _VC_State;
		
		private string _VC_City;
		
		/// <summary>
		/// Three phone slots, each with a matching type field of up to 15 characters; the pairing
		/// is by number in the name only, and nothing here links a phone to its type.
		/// </summary>
		private string _VC_Phone1;
		
		private string _VC_Phone_Type1;
		
		private string _VC_Phone2;
		
		private string _VC_Phone_Type2;
		
		private string _VC_Phone3;
		
		private string _VC_Phone_Type3;
		
		private string _VC_Fax;
		
		public tbl_Client_Alternate_Location()
		{
		}
		
		/// <summary>
		/// IsDbGenerated keeps this column out of the INSERT, and AutoSync.Always makes the
		/// DataContext read the generated value back into _N_ALOC_ID after inserts and updates,
		/// writing the field rather than calling the setter.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_ALOC_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_ALOC_ID
		{
			get
			{
				return this._N_ALOC_ID;
			}
			set
			{
				// Decimal comparison is by value, so 5 and 5.0 count as equal and the assignment
				// is skipped.
				if ((this._N_ALOC_ID != value))
				{
					this._N_ALOC_ID = value;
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
				// Lifted nullable comparison: null against null counts as equal and skips the
				// assignment, while null against 5 counts as different and assigns.
				if ((this._N_Client_IDF != value))
				{
					this._N_Client_IDF = value;
				}
			}
		}
		
		/// <summary>
		/// This and the later VarChar columns lack NOT NULL, so a null string is stored as NULL;
		/// lengths such as 50 here are not checked by this class.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_NPI", DbType="VarChar(50)")]
		public string VC_NPI
		{
			get
			{
				return this._VC_NPI;
			}
			set
			{
				// String != compares by value and ordinally, so null and "" count as different and
				// switching between them does assign.
				if ((this._VC_NPI != value))
				{
					this._VC_NPI = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_CLIA", DbType="VarChar(50)")]
		public string VC_CLIA
		{
			get
			{
				return this._VC_CLIA;
			}
			set
			{
				if ((this._VC_CLIA != value))
				{
					this._VC_CLIA = value;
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
		/// Fax uses the same 20-character limit as the phone columns.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Fax", DbType="VarChar(20)")]
		public string VC_Fax
		{
			get
			{
				return this._VC_Fax;
			}
			set
			{
				if ((this._VC_Fax != value))
				{
					this._VC_Fax = value;
				}
			}
		}
	}
}
