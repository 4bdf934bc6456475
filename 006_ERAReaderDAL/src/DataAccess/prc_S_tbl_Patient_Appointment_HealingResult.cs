#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	
	/// <summary>
	/// Plain row holder with no base class, interfaces or change notification, so an instance keeps
	/// whatever values it was filled with and nothing tracks edits made to it later.
	/// </summary>
	public class prc_S_tbl_Patient_Appointment_HealingResult
	{
		
		/// <summary>
		/// Maps a nullable Bit column, so a database NULL arrives as null rather than false.
		/// </summary>
		private System.Nullable<bool> _inv_bool;
		
		/// <summary>
		/// Non-nullable because the column is declared NOT NULL; it starts at 0 until a row is read
		/// into it.
		/// </summary>
		private decimal _N_Patient_ID;
		
		private string _PNAME;
		
		private string _Age;
		
		private string _VC_First_Name;
		
		private string _VC_Last_Name;
		
		private string _VC_Middle_Name;
		
		private string _VC_Suffix_Name;
		
		private string _VC_Gender;
		
		/// <summary>
		/// Nullable DateTime so a NULL SmallDateTime value can be held; SmallDateTime covers
		/// 1900-01-01 to 2079-06-06 at one-minute precision.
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
		/// Decimal(18,0) without NOT NULL, so it is nullable here, unlike the two NOT NULL decimal
		/// fields.
		/// </summary>
		private System.Nullable<decimal> _N_Client_IDF;
		
		private string _VC_Client_Name;
		
		private string _VC_Chart_Number;
		
		private decimal _N_Patient_App_ID;
		
		private System.Nullable<System.DateTime> _SDT_Patient_App_Date;
		
		private string _VC_Patient_App_S_Time;
		
		private string _VC_Patient_App_E_Time;
		
		private string _VC_Patient_App_Reason;
		
		private string _VC_Patient_App_Comment;
		
		private string _VC_Provider_Name;
		
		private System.Nullable<System.DateTime> _SDT_Initial_Date;
		
		private string _VC_Initial_Type;
		
		private string _VC_Visit_Type;
		
		/// <summary>
		/// Maps a full DateTime column, not SmallDateTime, so unlike the other dates it can carry
		/// seconds and fractions of a second.
		/// </summary>
		private System.Nullable<System.DateTime> _STIME;
		
		private System.Nullable<System.DateTime> _ETIME;
		
		/// <summary>
		/// LINQ to SQL needs a public parameterless constructor to create one instance per result
		/// row before it writes the column values into the fields.
		/// </summary>
		public prc_S_tbl_Patient_Appointment_HealingResult()
		{
		}
		
		/// <summary>
		/// Storage points LINQ to SQL at the private field, so it reads and writes _inv_bool itself
		/// and skips this setter when it fills a row.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_inv_bool", DbType="Bit")]
		public System.Nullable<bool> inv_bool
		{
			get
			{
				return this._inv_bool;
			}
			set
			{
				// Lifted comparison on Nullable<bool>: null against null is equal and skips the
				// write, while null against false is unequal, so assigning false to a null field
				// stores false.
				if ((this._inv_bool != value))
				{
					this._inv_bool = value;
				}
			}
		}
		
		/// <summary>
		/// Because the C# type is non-nullable decimal, a NULL in this column cannot be stored, and
		/// LINQ to SQL throws while filling the row instead of using 0.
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
				if ((this._N_Patient_ID != value))
				{
					this._N_Patient_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PNAME", DbType="VarChar(200)")]
		public string PNAME
		{
			get
			{
				return this._PNAME;
			}
			set
			{
				// String != compares contents ordinally and treats null as a value, so setting
				// null over "A" writes null and setting "A" over "A" changes nothing.
				if ((this._PNAME != value))
				{
					this._PNAME = value;
				}
			}
		}
		
		/// <summary>
		/// Kept as text of up to 17 characters; nothing here parses it, so arithmetic or sorting on
		/// it works on strings, not numbers.
		/// </summary>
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
		
		/// <summary>
		/// Values outside the SmallDateTime range can be held by the property, but the column type
		/// itself cannot store them.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_DOB", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_DOB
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
		/// The nullable comparison in this setter also covers null: assigning null over 5 stores
		/// null, and null over null does nothing.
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
		/// The declared length of 5000 describes the column only; the string property does not cut
		/// or check length.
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
		
		/// <summary>
		/// Second NOT NULL decimal column; like N_Patient_ID, a NULL here makes row filling fail.
		/// </summary>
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
		/// Start and end times are separate VarChar(10) strings alongside the SmallDateTime date,
		/// and nothing in this type combines or parses them.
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
		/// STIME and ETIME are independent nullable values, and this type never checks that one
		/// comes before the other.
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
	}
}
#pragma warning restore 1591
