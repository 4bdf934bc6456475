/*
 * Holds one row of a second LINQ to SQL stored-procedure result, filled through the private fields
 * named in each ColumnAttribute's Storage setting. It shares most columns with
 * prc_S_tbl_Patient_Appointment_HealingResult, but SDT_DOB is a VarChar(10) string here, Age is
 * VarChar(15) instead of VarChar(17), and the reason and comment columns are Text. It lacks the
 * initial-date, type and STIME/ETIME columns and adds TOTALAPP and PREVAPPDATE, both as strings.
 * Nothing converts between the two row types, so code moving data from one to the other has to
 * handle the different field types itself.
 */
#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	
	/// <summary>
	/// Same plain shape as the other result class: no base type and no change tracking, with each
	/// setter writing only when the new value differs.
	/// </summary>
	public class prc_S_tbl_Patient_Appointment_Healing_DetailResult
	{
		
		private System.Nullable<bool> _inv_bool;
		
		private decimal _N_Patient_ID;
		
		private string _PNAME;
		
		private string _Age;
		
		private string _VC_First_Name;
		
		private string _VC_Last_Name;
		
		private string _VC_Middle_Name;
		
		private string _VC_Suffix_Name;
		
		private string _VC_Gender;
		
		/// <summary>
		/// A string field, not a DateTime, because the column mapping below declares VarChar(10).
		/// </summary>
		private string _SDT_DOB;
		
		private string _VC_SSNumber;
		
		private string _VC_Address_1;
		
		private string _VC_Zip_Code;
		
		private string _VC_Country;
		
		private string _VC_State;
		
		private string _VC_City;
		
		private string _VC_Phone1;
		
		private string _VC_Email;
		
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
		
		/// <summary>
		/// Stored as a string, so a count in this column reaches callers as text.
		/// </summary>
		private string _TOTALAPP;
		
		private string _PREVAPPDATE;
		
		/// <summary>
		/// Required parameterless constructor that LINQ to SQL calls once per result row before it
		/// writes the fields.
		/// </summary>
		public prc_S_tbl_Patient_Appointment_Healing_DetailResult()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_inv_bool", DbType="Bit")]
		public System.Nullable<bool> inv_bool
		{
			get
			{
				return this._inv_bool;
			}
			set
			{
				if ((this._inv_bool != value))
				{
					this._inv_bool = value;
				}
			}
		}
		
		/// <summary>
		/// NOT NULL decimal mapped to non-nullable decimal; a NULL in this column makes reading the
		/// row fail.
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
				if ((this._PNAME != value))
				{
					this._PNAME = value;
				}
			}
		}
		
		/// <summary>
		/// Up to 15 characters here, against 17 in the other result type, so code moving values
		/// between the two should not rely on equal lengths.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Age", DbType="VarChar(15)")]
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
		/// Holds the date as text of up to 10 characters, so callers needing a DateTime must parse
		/// it themselves, and an unparsable or empty value reaches them unchanged.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_DOB", DbType="VarChar(10)")]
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
		/// Nullable decimal because this column allows NULL; the setter's lifted != treats null and
		/// a number as different.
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
		/// Second NOT NULL identifier column, held as a non-nullable decimal that defaults to 0
		/// before a row is read.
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
		
		/// <summary>
		/// The appointment date stays a nullable SmallDateTime here even though SDT_DOB in this
		/// type is a string.
		/// </summary>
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
		
		/// <summary>
		/// Text columns cannot be compared in SQL, so UpdateCheck.Never keeps this member out of
		/// LINQ to SQL's optimistic concurrency checks.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_App_Reason", DbType="Text", UpdateCheck=global::System.Data.Linq.Mapping.UpdateCheck.Never)]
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
		
		/// <summary>
		/// Same Text mapping and UpdateCheck.Never setting as the reason column above, for the same
		/// reason.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_App_Comment", DbType="Text", UpdateCheck=global::System.Data.Linq.Mapping.UpdateCheck.Never)]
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
		
		/// <summary>
		/// VarChar(100) string; nothing here converts it to a number, so adding or sorting counts
		/// needs parsing first.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_TOTALAPP", DbType="VarChar(100)")]
		public string TOTALAPP
		{
			get
			{
				return this._TOTALAPP;
			}
			set
			{
				if ((this._TOTALAPP != value))
				{
					this._TOTALAPP = value;
				}
			}
		}
		
		/// <summary>
		/// A previous date carried as VarChar(10) text rather than a DateTime, so its format is
		/// whatever the query produced.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PREVAPPDATE", DbType="VarChar(10)")]
		public string PREVAPPDATE
		{
			get
			{
				return this._PREVAPPDATE;
			}
			set
			{
				// Ordinal string comparison: replacing "01/02/2020" with the same text skips the
				// write, while replacing it with null stores null.
				if ((this._PREVAPPDATE != value))
				{
					this._PREVAPPDATE = value;
				}
			}
		}
	}
}
#pragma warning restore 1591
