/*
 * Maps each row of dbo.tbl_Client_Contact_Info to an object for LINQ to SQL. The DataContext
 * creates the object with the empty constructor and fills the private fields named by Storage
 * directly, so reads bypass the setters. Edits go through setters that assign only on a change and
 * raise no events, so the DataContext detects changes by comparing against the values it
 * originally loaded. The table key comes from the database, and all other columns allow NULL.
 */
namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Client_Contact_Info")]
	public class tbl_Client_Contact_Info
	{
		/// <summary>
		/// Identity key; 0 on a new object until an insert is submitted and the generated value is
		/// read back.
		/// </summary>
		private decimal _N_CON_ID;
		
		/// <summary>
		/// Nullable client reference, so an unlinked contact loads as null rather than 0.
		/// </summary>
		private System.Nullable<decimal> _N_Client_IDF;
		
		private string _VC_Salutation;
		
		private string _VC_First_Name;
		
		private string _VC_Last_Name;
		
		private string _VC_Title;

		private string _VC_Designation;
		
		private string _VC_Phone1;
		
		private string _VC_Phone_Type1;
		
		private string _VC_Phone2;
		
		private string _VC_Phone_Type2;
		
		private string _VC_Phone3;
		
		private string _VC_Phone_Type3;
		
		private string _VC_Email_ID;
		
		private string _VC_Contact_Type;
		
		private string _VC_Note;
		
		public tbl_Client_Contact_Info()
		{
		}
		
		/// <summary>
		/// IsDbGenerated leaves this value out of inserts, and AutoSync.Always copies the database
		/// value back into _N_CON_ID after each insert or update.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_CON_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_CON_ID
		{
			get
			{
				return this._N_CON_ID;
			}
			set
			{
				if ((this._N_CON_ID != value))
				{
					this._N_CON_ID = value;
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
				// Lifted comparison on Nullable<decimal>: null against null is equal and skips the
				// assignment, and null against 3 is different and assigns.
				if ((this._N_Client_IDF != value))
				{
					this._N_Client_IDF = value;
				}
			}
		}
		
		/// <summary>
		/// Salutation, first and last name are separate columns of 20, 35 and 35 characters; the
		/// class does not join or trim them.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Salutation", DbType="VarChar(20)")]
		public string VC_Salutation
		{
			get
			{
				return this._VC_Salutation;
			}
			set
			{
				// String != is an ordinal value comparison, so "Dr" and "dr" count as different,
				// as do null and "".
				if ((this._VC_Salutation != value))
				{
					this._VC_Salutation = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_First_Name", DbType="VarChar(35)")]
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Last_Name", DbType="VarChar(35)")]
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Title", DbType="VarChar(50)")]
		public string VC_Title
		{
			get
			{
				return this._VC_Title;
			}
			set
			{
				if ((this._VC_Title != value))
				{
					this._VC_Title = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Designation", DbType="VarChar(50)")]
		public string VC_Designation
		{
			get
			{
				return this._VC_Designation;
			}
			set
			{
				if ((this._VC_Designation != value))
				{
					this._VC_Designation = value;
				}
			}
		}
		
		/// <summary>
		/// Three phone/type pairs, linked only by the digit in their names.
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
		/// Email is stored as plain text up to 100 characters, and nothing here checks its format.
		/// </summary>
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Contact_Type", DbType="VarChar(50)")]
		public string VC_Contact_Type
		{
			get
			{
				return this._VC_Contact_Type;
			}
			set
			{
				if ((this._VC_Contact_Type != value))
				{
					this._VC_Contact_Type = value;
				}
			}
		}
		
		/// <summary>
		/// The widest column in this table at 3000 characters; the class does not shorten longer
		/// text before it is written.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Note", DbType="VarChar(3000)")]
		public string VC_Note
		{
			get
			{
				return this._VC_Note;
			}
			set
			{
				if ((this._VC_Note != value))
				{
					this._VC_Note = value;
				}
			}
		}
	}
}
