#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System;

	/// <summary>
	/// A public parameterless constructor and settable properties are what LINQ to SQL needs to
	/// create one instance per row and fill it. No field has an initializer, so an instance built
	/// in code starts with null strings, null Nullable values and zero for the two decimal IDs.
	/// </summary>
	public class prc_S_Healing_HourResult
	{
		
		/// <summary>
		/// Nullable bool, so a NULL Bit column stays null instead of collapsing to false.
		/// </summary>
		private System.Nullable<bool> _inv_bool;
		
		/// <summary>
		/// Plain decimal, not nullable, matching the NOT NULL column; a new instance reads 0 here
		/// until a value is set.
		/// </summary>
		private decimal _N_Patient_ID;
		
		private string _PNAME;
		
		/// <summary>
		/// Age arrives as a string of at most 17 characters, not as a number, so any arithmetic on
		/// it needs parsing first.
		/// </summary>
		private string _Age;
		
		private string _VC_First_Name;
		
		private string _VC_Last_Name;
		
		private string _VC_Middle_Name;
		
		private string _VC_Suffix_Name;
		
		private string _VC_Gender;
		
		/// <summary>
		/// SmallDateTime keeps minutes but not seconds, so a value read from this column always has
		/// zero seconds; a NULL date stays null rather than becoming DateTime.MinValue.
		/// </summary>
		private System.Nullable<System.DateTime> _SDT_DOB;
		
		private string _VC_SSNumber;
		
		private string _VC_Address_1;
		
		private string _VC_Zip_Code;
		
		private string _VC_Country;
		
		private string _VC_State;
		
		private string _VC_City;
		
		private string _VC_Phone1;
		
		private string _VC_Email;
		
		/// <summary>
		/// Nullable, unlike the patient and appointment IDs, so code must check HasValue before
		/// reading Value, which throws InvalidOperationException on null.
		/// </summary>
		private System.Nullable<decimal> _N_Client_IDF;
		
		private string _VC_Client_Name;
		
		private string _VC_Chart_Number;
		
		/// <summary>
		/// Together with _N_Patient_ID, this is one of only two value-type fields in the class that
		/// cannot hold null.
		/// </summary>
		private decimal _N_Patient_App_ID;
		
		private System.Nullable<System.DateTime> _SDT_Patient_App_Date;
		
		/// <summary>
		/// The appointment start and end are kept here as strings of up to 10 characters, separate
		/// from the DateTime values in _STIME and _ETIME; nothing in this class keeps the two pairs
		/// consistent.
		/// </summary>
		private string _VC_Patient_App_S_Time;
		
		private string _VC_Patient_App_E_Time;
		
		private string _VC_Patient_App_Reason;
		
		private string _VC_Patient_App_Comment;
		
		private string _VC_Provider_Name;
		
		private System.Nullable<System.DateTime> _SDT_Initial_Date;
		
		private string _VC_Initial_Type;
		
		private string _VC_Visit_Type;
		
		/// <summary>
		/// Declared DateTime rather than SmallDateTime, so, unlike the date fields above, these
		/// values can carry seconds and fractions of a second.
		/// </summary>
		private System.Nullable<System.DateTime> _STIME;
		
		private System.Nullable<System.DateTime> _ETIME;
		
		private string _APP_TIME_GROUP;
		
		/// <summary>
		/// Empty body: every field keeps its default until the mapper or a caller assigns it.
		/// </summary>
		public prc_S_Healing_HourResult()
		{
		}
		
		/// <summary>
		/// ColumnAttribute ties this property to the result column of the same name, and Storage
		/// names the backing field, so the mapper writes _inv_bool directly and bypasses the
		/// setter.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_inv_bool", DbType="Bit")]
		public System.Nullable<bool> inv_bool
		{
			get
			{
				return this._inv_bool;
			}
			// The setter assigns only when the new value differs. No change event is raised, so
			// the comparison only skips a redundant write. Every property below follows the same
			// pattern.
			set
			{
				// Lifted != on bool?: null compared with false counts as different, so setting
				// false over null does store false.
				if ((this._inv_bool != value))
				{
					this._inv_bool = value;
				}
			}
		}
		
		/// <summary>
		/// Decimal(18,0) means whole numbers of up to 18 digits, which the C# decimal holds without
		/// loss.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Patient_ID", DbType="Decimal(18,0) NOT NULL")]
		public decimal N_Patient_ID
		{
			get
			{
				return this._N_Patient_ID;
			}
			set
			{
				// Decimal comparison is by value: 5 and 5.0 are equal, so assigning 5.0 over a
				// stored 5 is skipped and the stored value keeps scale 0.
				if ((this._N_Patient_ID != value))
				{
					this._N_Patient_ID = value;
				}
			}
		}
		
		/// <summary>
		/// The VarChar lengths in these DbType strings describe the columns; no setter checks them,
		/// so a longer string assigned in code is kept whole.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PNAME", DbType="VarChar(200)")]
		public string PNAME
		{
			get
			{
				return this._PNAME;
			}
			set
			{
				// String != compares contents, not references, so an equal string built elsewhere
				// is not reassigned; null and the empty string count as different.
				if ((this._PNAME != value))
				{
					this._PNAME = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Age", DbType="VarChar(17)")]
		public string Age
		{
			get
			{
				return this._Age;
			}
			set
			{
				if ((this._Age != value))
				{
					this._Age = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_First_Name", DbType="VarChar(50)")]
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Last_Name", DbType="VarChar(50)")]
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Middle_Name", DbType="VarChar(10)")]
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Suffix_Name", DbType="VarChar(50)")]
		public string VC_Suffix_Name
		{
			get
			{
				return this._VC_Suffix_Name;
			}
			set
			{
				if ((this._VC_Suffix_Name != value))
				{
					this._VC_Suffix_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Gender", DbType="VarChar(20)")]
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_DOB", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_DOB
		{
			get
			{
				return this._SDT_DOB;
			}
			set
			{
				// Two nulls compare equal, so assigning null over null does nothing, while
				// assigning null over a date clears it.
				if ((this._SDT_DOB != value))
				{
					this._SDT_DOB = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_SSNumber", DbType="VarChar(50)")]
		public string VC_SSNumber
		{
			get
			{
				return this._VC_SSNumber;
			}
			set
			{
				if ((this._VC_SSNumber != value))
				{
					this._VC_SSNumber = value;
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Email", DbType="VarChar(100)")]
		public string VC_Email
		{
			get
			{
				return this._VC_Email;
			}
			set
			{
				if ((this._VC_Email != value))
				{
					this._VC_Email = value;
				}
			}
		}
		
		/// <summary>
		/// Nullable because the column has no NOT NULL, in contrast to the non-nullable
		/// N_Patient_ID above.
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
				if ((this._N_Client_IDF != value))
				{
					this._N_Client_IDF = value;
				}
			}
		}
		
		/// <summary>
		/// VarChar(5000), far wider than the other name columns in this row.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Client_Name", DbType="VarChar(5000)")]
		public string VC_Client_Name
		{
			get
			{
				return this._VC_Client_Name;
			}
			set
			{
				if ((this._VC_Client_Name != value))
				{
					this._VC_Client_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Chart_Number", DbType="VarChar(100)")]
		public string VC_Chart_Number
		{
			get
			{
				return this._VC_Chart_Number;
			}
			set
			{
				if ((this._VC_Chart_Number != value))
				{
					this._VC_Chart_Number = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Patient_App_ID", DbType="Decimal(18,0) NOT NULL")]
		public decimal N_Patient_App_ID
		{
			get
			{
				return this._N_Patient_App_ID;
			}
			set
			{
				if ((this._N_Patient_App_ID != value))
				{
					this._N_Patient_App_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Patient_App_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Patient_App_Date
		{
			get
			{
				return this._SDT_Patient_App_Date;
			}
			set
			{
				if ((this._SDT_Patient_App_Date != value))
				{
					this._SDT_Patient_App_Date = value;
				}
			}
		}
		
		/// <summary>
		/// Stored as text; no parsing or time validation happens in this class.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_App_S_Time", DbType="VarChar(10)")]
		public string VC_Patient_App_S_Time
		{
			get
			{
				return this._VC_Patient_App_S_Time;
			}
			set
			{
				if ((this._VC_Patient_App_S_Time != value))
				{
					this._VC_Patient_App_S_Time = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_App_E_Time", DbType="VarChar(10)")]
		public string VC_Patient_App_E_Time
		{
			get
			{
				return this._VC_Patient_App_E_Time;
			}
			set
			{
				if ((this._VC_Patient_App_E_Time != value))
				{
					this._VC_Patient_App_E_Time = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_App_Reason", DbType="VarChar(300)")]
		public string VC_Patient_App_Reason
		{
			get
			{
				return this._VC_Patient_App_Reason;
			}
			set
			{
				if ((this._VC_Patient_App_Reason != value))
				{
					this._VC_Patient_App_Reason = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_App_Comment", DbType="VarChar(300)")]
		public string VC_Patient_App_Comment
		{
			get
			{
				return this._VC_Patient_App_Comment;
			}
			set
			{
				if ((this._VC_Patient_App_Comment != value))
				{
					this._VC_Patient_App_Comment = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Provider_Name", DbType="VarChar(200)")]
		public string VC_Provider_Name
		{
			get
			{
				return this._VC_Provider_Name;
			}
			set
			{
				if ((this._VC_Provider_Name != value))
				{
					this._VC_Provider_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Initial_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Initial_Date
		{
			get
			{
				return this._SDT_Initial_Date;
			}
			set
			{
				if ((this._SDT_Initial_Date != value))
				{
					this._SDT_Initial_Date = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Initial_Type", DbType="VarChar(100)")]
		public string VC_Initial_Type
		{
			get
			{
				return this._VC_Initial_Type;
			}
			set
			{
				if ((this._VC_Initial_Type != value))
				{
					this._VC_Initial_Type = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Visit_Type", DbType="VarChar(50)")]
		public string VC_Visit_Type
		{
			get
			{
				return this._VC_Visit_Type;
			}
			set
			{
				if ((this._VC_Visit_Type != value))
				{
					this._VC_Visit_Type = value;
				}
			}
		}
		
		/// <summary>
		/// Start value with full DateTime precision; it sits beside the text start time
		/// VC_Patient_App_S_Time, and the class does not derive one from the other.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_STIME", DbType="DateTime")]
		public System.Nullable<System.DateTime> STIME
		{
			get
			{
				return this._STIME;
			}
			set
			{
				if ((this._STIME != value))
				{
					this._STIME = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ETIME", DbType="DateTime")]
		public System.Nullable<System.DateTime> ETIME
		{
			get
			{
				return this._ETIME;
			}
			set
			{
				if ((this._ETIME != value))
				{
					this._ETIME = value;
				}
			}
		}
		
		/// <summary>
		/// Last mapped column of the row; like every string here, it reads null when the column is
		/// NULL.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_APP_TIME_GROUP", DbType="VarChar(61)")]
		public string APP_TIME_GROUP
		{
			get
			{
				return this._APP_TIME_GROUP;
			}
			set
			{
				if ((this._APP_TIME_GROUP != value))
				{
					this._APP_TIME_GROUP = value;
				}
			}
		}
	}
}
#pragma warning restore 1591
