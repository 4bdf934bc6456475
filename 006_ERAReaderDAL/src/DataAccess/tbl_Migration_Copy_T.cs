/*
 * Maps rows of dbo.tbl_Migration_Copy_T to plain objects through LINQ to SQL attribute mapping.
 * Each row holds an identity number, chart, case and guarantor text, and three numbered sets of
 * insured, relationship, carrier, policy, group and start/end date columns. Only the first set
 * also carries the capitated flag and copayment amount. All columns except id are nullable
 * VarChar(100), so dates and amounts arrive as raw text and are never parsed here. The class only
 * stores values: there is no change notification and no validation, and a DataContext fills the
 * fields through the Storage names.
 */
namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System;
	/// <summary>
	/// The Name binds the class to the table for queries. No column is marked IsPrimaryKey, so LINQ
	/// to SQL treats this type as read-only: it can be queried, but a DataContext rejects inserts,
	/// updates and deletes of it.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Migration_Copy_T")]
	public class tbl_Migration_Copy_T
	{
		/// <summary>
		/// Each backing field is named in a column's Storage setting. When LINQ to SQL materializes
		/// query results, it writes these fields directly and does not go through the property
		/// setters.
		/// </summary>
		private decimal _id;
		private string _Chart_Number;
		private string _Case_Number;
		private string _Guarantor;
		private string _Insured__1;
		private string _Insured_Relationship__1;
		private string _Insurance_Carrier__1;
		private string _Policy_Number__1;
		private string _Group_Number__1;
		private string _Policy_is_Capitated;
		private string _Policy__1_Start_Date;
		private string _Policy__1_End_Date;
		private string _Copayment_Amount;
		private string _Insured__2;
		private string _Insured_Relationship__2;
		private string _Insurance_Carrier__2;
		private string _Policy_Number__2;
		private string _Group_Number__2;
		private string _Policy__2_Start_Date;
		private string _Policy__2_End_Date;
		private string _Insured__3;
		private string _Insured_Relationship__3;
		private string _Insurance_Carrier__3;
		private string _Policy_Number__3;
		private string _Group_Number__3;
		private string _Policy__3_Start_Date;
		private string _Policy__3_End_Date;
		/// <summary>
		/// Nothing is initialised, so a new instance has id 0 and every string null until it is
		/// filled from a query or set by the caller.
		/// </summary>
		public tbl_Migration_Copy_T()
		{
		}
		
		/// <summary>
		/// IsDbGenerated means the database assigns id as an IDENTITY value. AutoSync.Always tells
		/// LINQ to SQL to read the column back after any insert or update. Any value set from code
		/// is therefore not sent as the column value.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_id", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal id
		{
			get
			{
				return this._id;
			}
			// The setter writes only when the new value differs. Setting the same number again is
			// a no-op, and because nothing else happens here the guard has no further effect.
			set
			{
				if ((this._id != value))
				{
					this._id = value;
				}
			}
		}

        /// <summary>
        /// Like the other text columns, this is a nullable VarChar(100). String != compares by
        /// content, so assigning an equal string that is a different instance leaves the field
        /// unchanged.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_Chart_Number", DbType = "VarChar(100)")]
		public string Chart_Number
		{
			get
			{
				return this._Chart_Number;
			}
			set
			{
				// A null and an empty string count as different here. Setting "" over null stores
				// "", and setting null over "" stores null.
				if ((this._Chart_Number != value))
				{
					this._Chart_Number = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Case_Number", DbType="VarChar(100)")]
		public string Case_Number
		{
			get
			{
				return this._Case_Number;
			}
			set
			{
				if ((this._Case_Number != value))
				{
					this._Case_Number = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Guarantor", DbType="VarChar(100)")]
		public string Guarantor
		{
			get
			{
				return this._Guarantor;
			}
			set
			{
				if ((this._Guarantor != value))
				{
					this._Guarantor = value;
				}
			}
		}
		
		/// <summary>
		/// Insured__1 through Group_Number__1 form the first numbered set. The same five names with
		/// __2 and __3 suffixes repeat the pattern further down, each mapped to its own column.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insured__1", DbType="VarChar(100)")]
		public string Insured__1
		{
			get
			{
				return this._Insured__1;
			}
			set
			{
				if ((this._Insured__1 != value))
				{
					this._Insured__1 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insured_Relationship__1", DbType="VarChar(100)")]
		public string Insured_Relationship__1
		{
			get
			{
				return this._Insured_Relationship__1;
			}
			set
			{
				if ((this._Insured_Relationship__1 != value))
				{
					this._Insured_Relationship__1 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_Carrier__1", DbType="VarChar(100)")]
		public string Insurance_Carrier__1
		{
			get
			{
				return this._Insurance_Carrier__1;
			}
			set
			{
				if ((this._Insurance_Carrier__1 != value))
				{
					this._Insurance_Carrier__1 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy_Number__1", DbType="VarChar(100)")]
		public string Policy_Number__1
		{
			get
			{
				return this._Policy_Number__1;
			}
			set
			{
				if ((this._Policy_Number__1 != value))
				{
					this._Policy_Number__1 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Group_Number__1", DbType="VarChar(100)")]
		public string Group_Number__1
		{
			get
			{
				return this._Group_Number__1;
			}
			set
			{
				if ((this._Group_Number__1 != value))
				{
					this._Group_Number__1 = value;
				}
			}
		}
		
		/// <summary>
		/// This capitated flag exists once, between Group_Number__1 and the first set's dates. The
		/// second and third sets have no column of their own for it, and it is held as free text
		/// rather than a bool.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy_is_Capitated", DbType="VarChar(100)")]
		public string Policy_is_Capitated
		{
			get
			{
				return this._Policy_is_Capitated;
			}
			set
			{
				if ((this._Policy_is_Capitated != value))
				{
					this._Policy_is_Capitated = value;
				}
			}
		}
		
		/// <summary>
		/// Start and end dates are stored exactly as the text in the column. No DateTime conversion
		/// happens here, so callers must parse the text themselves and handle any format the column
		/// contains.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy__1_Start_Date", DbType="VarChar(100)")]
		public string Policy__1_Start_Date
		{
			get
			{
				return this._Policy__1_Start_Date;
			}
			set
			{
				if ((this._Policy__1_Start_Date != value))
				{
					this._Policy__1_Start_Date = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy__1_End_Date", DbType="VarChar(100)")]
		public string Policy__1_End_Date
		{
			get
			{
				return this._Policy__1_End_Date;
			}
			set
			{
				if ((this._Policy__1_End_Date != value))
				{
					this._Policy__1_End_Date = value;
				}
			}
		}
		
		/// <summary>
		/// The copayment amount is text, not a decimal, and appears only once. Arithmetic on it
		/// needs a parse by the caller, which must allow for null or non-numeric text.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Copayment_Amount", DbType="VarChar(100)")]
		public string Copayment_Amount
		{
			get
			{
				return this._Copayment_Amount;
			}
			set
			{
				if ((this._Copayment_Amount != value))
				{
					this._Copayment_Amount = value;
				}
			}
		}
		
		/// <summary>
		/// The second numbered set begins here. It mirrors the first set's insured, relationship,
		/// carrier, policy, group and date columns, but has no capitated or copayment fields.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insured__2", DbType="VarChar(100)")]
		public string Insured__2
		{
			get
			{
				return this._Insured__2;
			}
			set
			{
				if ((this._Insured__2 != value))
				{
					this._Insured__2 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insured_Relationship__2", DbType="VarChar(100)")]
		public string Insured_Relationship__2
		{
			get
			{
				return this._Insured_Relationship__2;
			}
			set
			{
				if ((this._Insured_Relationship__2 != value))
				{
					this._Insured_Relationship__2 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_Carrier__2", DbType="VarChar(100)")]
		public string Insurance_Carrier__2
		{
			get
			{
				return this._Insurance_Carrier__2;
			}
			set
			{
				if ((this._Insurance_Carrier__2 != value))
				{
					this._Insurance_Carrier__2 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy_Number__2", DbType="VarChar(100)")]
		public string Policy_Number__2
		{
			get
			{
				return this._Policy_Number__2;
			}
			set
			{
				if ((this._Policy_Number__2 != value))
				{
					this._Policy_Number__2 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Group_Number__2", DbType="VarChar(100)")]
		public string Group_Number__2
		{
			get
			{
				return this._Group_Number__2;
			}
			set
			{
				if ((this._Group_Number__2 != value))
				{
					this._Group_Number__2 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy__2_Start_Date", DbType="VarChar(100)")]
		public string Policy__2_Start_Date
		{
			get
			{
				return this._Policy__2_Start_Date;
			}
			set
			{
				if ((this._Policy__2_Start_Date != value))
				{
					this._Policy__2_Start_Date = value;
				}
			}
		}
		
		/// <summary>
		/// This closes the second set. Its date columns are text like the first set's, so the same
		/// parsing rules apply.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy__2_End_Date", DbType="VarChar(100)")]
		public string Policy__2_End_Date
		{
			get
			{
				return this._Policy__2_End_Date;
			}
			set
			{
				if ((this._Policy__2_End_Date != value))
				{
					this._Policy__2_End_Date = value;
				}
			}
		}
		
		/// <summary>
		/// The third numbered set begins here. It has the same six kinds of column as the second
		/// set, again with no capitated or copayment field.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insured__3", DbType="VarChar(100)")]
		public string Insured__3
		{
			get
			{
				return this._Insured__3;
			}
			set
			{
				if ((this._Insured__3 != value))
				{
					this._Insured__3 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insured_Relationship__3", DbType="VarChar(100)")]
		public string Insured_Relationship__3
		{
			get
			{
				return this._Insured_Relationship__3;
			}
			set
			{
				if ((this._Insured_Relationship__3 != value))
				{
					this._Insured_Relationship__3 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_Carrier__3", DbType="VarChar(100)")]
		public string Insurance_Carrier__3
		{
			get
			{
				return this._Insurance_Carrier__3;
			}
			set
			{
				if ((this._Insurance_Carrier__3 != value))
				{
					this._Insurance_Carrier__3 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy_Number__3", DbType="VarChar(100)")]
		public string Policy_Number__3
		{
			get
			{
				return this._Policy_Number__3;
			}
			set
			{
				if ((this._Policy_Number__3 != value))
				{
					this._Policy_Number__3 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Group_Number__3", DbType="VarChar(100)")]
		public string Group_Number__3
		{
			get
			{
				return this._Group_Number__3;
			}
			set
			{
				if ((this._Group_Number__3 != value))
				{
					this._Group_Number__3 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy__3_Start_Date", DbType="VarChar(100)")]
		public string Policy__3_Start_Date
		{
			get
			{
				return this._Policy__3_Start_Date;
			}
			set
			{
				if ((this._Policy__3_Start_Date != value))
				{
					this._Policy__3_Start_Date = value;
				}
			}
		}
		
		/// <summary>
		/// This is the last mapped column. Like every column apart from id, it is VarChar(100) and
		/// accepts null.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy__3_End_Date", DbType="VarChar(100)")]
		public string Policy__3_End_Date
		{
			get
			{
				return this._Policy__3_End_Date;
			}
			set
			{
				if ((this._Policy__3_End_Date != value))
				{
					this._Policy__3_End_Date = value;
				}
			}
		}
	}
}
