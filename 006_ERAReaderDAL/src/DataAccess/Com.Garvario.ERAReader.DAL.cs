/*
 * Maps two SQL Server tables, a hospital master record and an ICD code record, to plain classes
 * that LINQ to SQL reads and writes through the attributes on each class and property. Each Column
 * attribute names a private field as Storage, so the DataContext fills and reads those fields
 * directly when it materializes or persists a row, bypassing the setters. Neither class raises
 * change events, so updates depend on the DataContext comparing the objects it tracks against the
 * values it originally loaded. Compiler warning 1591 about missing XML documentation is switched
 * off for both classes and restored at the end.
 */
#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System;

	/// <summary>
	/// Binds instances to dbo.tbl_Hospital_Master; only members carrying a Column attribute take
	/// part in queries, inserts and updates.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Hospital_Master")]
	public class tbl_Hospital_Master
	{
		/// <summary>
		/// Holds the identity key; on a newly constructed object it stays 0 until an insert writes
		/// back the value the database generated.
		/// </summary>
		private decimal _N_HS_ID;
		
		private string _VC_Name;
		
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
		
		private string _VC_NPI;
		
		private string _VC_Fax;

		/// <summary>
		/// Nullable so it can match a Bit column that allows NULL, which makes null, false and true
		/// three distinct stored states.
		/// </summary>
		private System.Nullable<bool> _B_Is_Deleted;

		public tbl_Hospital_Master()
		{
		}
		
		/// <summary>
		/// IsDbGenerated keeps this column out of INSERT statements, and AutoSync.Always reads the
		/// database value back into _N_HS_ID after each insert or update, so a key assigned in code
		/// before an insert is replaced.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_HS_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_HS_ID
		{
			get
			{
				return this._N_HS_ID;
			}
			set
			{
				// The guard only skips a redundant assignment, since no change notification is
				// raised either way; for strings the != operator compares content, so an equal
				// string held in a different instance is not stored.
				if ((this._N_HS_ID != value))
				{
					this._N_HS_ID = value;
				}
			}
		}
		
		/// <summary>
		/// The VarChar(200) size is not checked by the setter; an over-long name is passed to the
		/// database unchanged when changes are submitted.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Name", DbType="VarChar(200)")]
		public string VC_Name
		{
			get
			{
				return this._VC_Name;
			}
			set
			{
				if ((this._VC_Name != value))
				{
					this._VC_Name = value;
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
		
		/// <summary>
		/// Each phone number is paired with its own type column, VC_Phone_Type1 to VC_Phone_Type3,
		/// and all six are nullable text with no link enforced between a number and its type.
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_NPI", DbType="VarChar(50)")]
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Fax", DbType="VarChar(50)")]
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
		
		/// <summary>
		/// The lifted != treats two nulls as equal but null and false as different, so changing
		/// null to false does assign the field.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Deleted", DbType="Bit")]
		public System.Nullable<bool> B_Is_Deleted
		{
			get
			{
				return this._B_Is_Deleted;
			}
			set
			{
				if ((this._B_Is_Deleted != value))
				{
					this._B_Is_Deleted = value;
				}
			}
		}
	}
	
	/// <summary>
	/// Binds instances to dbo.tbl_ICD using the same pattern as the hospital class: a
	/// database-generated decimal key, text columns and a nullable Bit flag.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_ICD")]
	public class tbl_ICD
	{
		private decimal _N_ID;
		
		private string _VC_Code;
		
		private string _VC_Desc;
		
		private string _VC_Full_Desc;

		private System.Nullable<bool> _B_Is_Deleted;

		public tbl_ICD()
		{
		}
		
		/// <summary>
		/// Handled like N_HS_ID: omitted from inserts and refreshed from the database afterwards,
		/// so any value set before inserting is overwritten.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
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
		/// VarChar(50) with no NOT NULL in the DbType, so a row may carry a null code; nothing here
		/// prevents two rows sharing the same code.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Code", DbType="VarChar(50)")]
		public string VC_Code
		{
			get
			{
				return this._VC_Code;
			}
			set
			{
				if ((this._VC_Code != value))
				{
					this._VC_Code = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Desc", DbType="VarChar(500)")]
		public string VC_Desc
		{
			get
			{
				return this._VC_Desc;
			}
			set
			{
				if ((this._VC_Desc != value))
				{
					this._VC_Desc = value;
				}
			}
		}
		
		/// <summary>
		/// VarChar(6000) allows much longer text than the 500 characters of VC_Desc; neither limit
		/// is enforced in code before the data reaches the database.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Full_Desc", DbType="VarChar(6000)")]
		public string VC_Full_Desc
		{
			get
			{
				return this._VC_Full_Desc;
			}
			set
			{
				if ((this._VC_Full_Desc != value))
				{
					this._VC_Full_Desc = value;
				}
			}
		}
		
		/// <summary>
		/// Same nullable Bit mapping as the hospital flag, so queries filtering on it must account
		/// for null as well as true and false.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Deleted", DbType="Bit")]
		public System.Nullable<bool> B_Is_Deleted
		{
			get
			{
				return this._B_Is_Deleted;
			}
			set
			{
				if ((this._B_Is_Deleted != value))
				{
					this._B_Is_Deleted = value;
				}
			}
		}
	}
}
#pragma warning restore 1591
