/*
 * Receives one row of a stored procedure result. The row combines appointment times and
 * identifiers, patient identity and contact columns, copay amounts, status numbers, notes, code
 * lists and a transaction date. LINQ to SQL creates each row with the empty constructor and writes
 * every column straight into the field named by its Storage setting. Columns declared NOT NULL map
 * to plain decimal, bool or string types; the rest map to nullable ones, so callers must handle
 * null for those. No member computes anything, and each setter only stores the value when it
 * differs.
 */
namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;

	public partial class usp_DaySheetReportResult
	{

        /// <summary>
        /// Declared first but mapped last. LINQ to SQL matches result columns to members by name,
        /// so the order of fields and properties has no effect on the mapping.
        /// </summary>
        private string _Bill_Desc;
        
		/// <summary>
		/// Start and end use DateTime, which keeps seconds and milliseconds, unlike the
		/// SmallDateTime columns below, which round to the minute.
		/// </summary>
		private System.Nullable<System.DateTime> _StartDateTime;
		
		private System.Nullable<System.DateTime> _EndDateTime;
		
		/// <summary>
		/// AppointmentID is NOT NULL and so maps to a plain decimal. AppID uses the same
		/// Decimal(18,0) type but may be NULL.
		/// </summary>
		private decimal _AppointmentID;
		
		private System.Nullable<decimal> _AppID;
		
		private string _VC_Chart_Number;
		
		/// <summary>
		/// This column is required, and the field holds 0 until LINQ to SQL fills it.
		/// </summary>
		private decimal _N_Patient_ID;
		
		private string _VC_Last_Name;
		
		private string _VC_First_Name;
		
		/// <summary>
		/// A NULL SDT_DOB column arrives as null rather than DateTime.MinValue.
		/// </summary>
		private System.Nullable<System.DateTime> _SDT_DOB;
		
		/// <summary>
		/// VC_Gender and VC_Phone1 are short VarChar(20) strings, and nothing here checks their
		/// format.
		/// </summary>
		private string _VC_Gender;
		
		private string _VC_Phone1;
		
		/// <summary>
		/// CoPayWaived and CoPayPaid may be NULL, while OpenCopayBalance and CoPayRequired may not.
		/// In lifted arithmetic a null operand makes the result null, so CoPayRequired 20.00 minus
		/// a null CoPayPaid gives null, not 20.00.
		/// </summary>
		private System.Nullable<decimal> _CoPayWaived;
		
		private System.Nullable<decimal> _CoPayPaid;
		
		/// <summary>
		/// Decimal(18,2) allows sixteen digits before the point and two after, for example 25.50.
		/// </summary>
		private decimal _OpenCopayBalance;
		
		private decimal _CoPayRequired;
		
		/// <summary>
		/// Status values are plain ints, and this type defines no names for them.
		/// </summary>
		private System.Nullable<int> _CoPayStatus;
		
		private string _Notes;
		
		/// <summary>
		/// NVarChar(200) holds up to 200 Unicode characters, unlike the VarChar columns, which
		/// store non-Unicode text.
		/// </summary>
		private string _Description;
		
		private System.Nullable<decimal> _CheckedOutBy;
		
		/// <summary>
		/// Bit NOT NULL maps to bool, and false is also the value before LINQ to SQL fills it.
		/// </summary>
		private bool _NewPatient;
		
		private bool _SelfPaid;
		
		/// <summary>
		/// Both statuses are nullable ints, so a NULL column reads as null rather than 0.
		/// </summary>
		private System.Nullable<int> _AppointmentStatus;
		
		private System.Nullable<int> _EligibilityStatus;
		
		/// <summary>
		/// Location, Visit_Type, CheckedOutBy and ProviderID may all be NULL and map to nullable
		/// types.
		/// </summary>
		private System.Nullable<decimal> _Location;
		
		private System.Nullable<int> _Visit_Type;
		
		/// <summary>
		/// Both code lists are NOT NULL VarChar(2000) columns with CanBeNull=false. The attribute
		/// only informs LINQ to SQL; the C# fields still start as null.
		/// </summary>
		private string _CPTCodes;
		
		private string _ICD9Codes;
		
		private System.Nullable<System.DateTime> _TransactionDate;
		
		private System.Nullable<decimal> _ProviderID;
		
		/// <summary>
		/// Leaves every field at its default (null, 0 or false) until LINQ to SQL writes the row.
		/// </summary>
		public usp_DaySheetReportResult()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_StartDateTime", DbType="DateTime")]
		public System.Nullable<System.DateTime> StartDateTime
		{
			get
			{
				return this._StartDateTime;
			}
			set
			{
				// This is a lifted comparison: two nulls count as equal and skip the store, while
				// null against any date counts as a change.
				if ((this._StartDateTime != value))
				{
					this._StartDateTime = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EndDateTime", DbType="DateTime")]
		public System.Nullable<System.DateTime> EndDateTime
		{
			get
			{
				return this._EndDateTime;
			}
			set
			{
				if ((this._EndDateTime != value))
				{
					this._EndDateTime = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AppointmentID", DbType="Decimal(18,0) NOT NULL")]
		public decimal AppointmentID
		{
			get
			{
				return this._AppointmentID;
			}
			set
			{
				if ((this._AppointmentID != value))
				{
					this._AppointmentID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AppID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> AppID
		{
			get
			{
				return this._AppID;
			}
			set
			{
				if ((this._AppID != value))
				{
					this._AppID = value;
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CoPayWaived", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> CoPayWaived
		{
			get
			{
				return this._CoPayWaived;
			}
			set
			{
				if ((this._CoPayWaived != value))
				{
					this._CoPayWaived = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CoPayPaid", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> CoPayPaid
		{
			get
			{
				return this._CoPayPaid;
			}
			set
			{
				if ((this._CoPayPaid != value))
				{
					this._CoPayPaid = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_OpenCopayBalance", DbType="Decimal(18,2) NOT NULL")]
		public decimal OpenCopayBalance
		{
			get
			{
				return this._OpenCopayBalance;
			}
			set
			{
				// Decimal equality ignores scale, so setting 20.00 over a stored 20.0 stores
				// nothing, and ToString still gives 20.0.
				if ((this._OpenCopayBalance != value))
				{
					this._OpenCopayBalance = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CoPayRequired", DbType="Decimal(18,2) NOT NULL")]
		public decimal CoPayRequired
		{
			get
			{
				return this._CoPayRequired;
			}
			set
			{
				if ((this._CoPayRequired != value))
				{
					this._CoPayRequired = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CoPayStatus", DbType="Int")]
		public System.Nullable<int> CoPayStatus
		{
			get
			{
				return this._CoPayStatus;
			}
			set
			{
				if ((this._CoPayStatus != value))
				{
					this._CoPayStatus = value;
				}
			}
		}
		
		/// <summary>
		/// SQL Server can't compare NText in a WHERE clause, so UpdateCheck.Never keeps Notes out
		/// of LINQ to SQL's optimistic concurrency checks.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Notes", DbType="NText", UpdateCheck=UpdateCheck.Never)]
		public string Notes
		{
			get
			{
				return this._Notes;
			}
			set
			{
				// String != compares contents, so an equal string from another instance leaves the
				// old reference in place.
				if ((this._Notes != value))
				{
					this._Notes = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Description", DbType="NVarChar(200)")]
		public string Description
		{
			get
			{
				return this._Description;
			}
			set
			{
				if ((this._Description != value))
				{
					this._Description = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CheckedOutBy", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> CheckedOutBy
		{
			get
			{
				return this._CheckedOutBy;
			}
			set
			{
				if ((this._CheckedOutBy != value))
				{
					this._CheckedOutBy = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NewPatient", DbType="Bit NOT NULL")]
		public bool NewPatient
		{
			get
			{
				return this._NewPatient;
			}
			set
			{
				// This is a bool comparison, so the store happens only when the flag flips.
				if ((this._NewPatient != value))
				{
					this._NewPatient = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SelfPaid", DbType="Bit NOT NULL")]
		public bool SelfPaid
		{
			get
			{
				return this._SelfPaid;
			}
			set
			{
				if ((this._SelfPaid != value))
				{
					this._SelfPaid = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AppointmentStatus", DbType="Int")]
		public System.Nullable<int> AppointmentStatus
		{
			get
			{
				return this._AppointmentStatus;
			}
			set
			{
				if ((this._AppointmentStatus != value))
				{
					this._AppointmentStatus = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EligibilityStatus", DbType="Int")]
		public System.Nullable<int> EligibilityStatus
		{
			get
			{
				return this._EligibilityStatus;
			}
			set
			{
				if ((this._EligibilityStatus != value))
				{
					this._EligibilityStatus = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Location", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> Location
		{
			get
			{
				return this._Location;
			}
			set
			{
				if ((this._Location != value))
				{
					this._Location = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Visit_Type", DbType="Int")]
		public System.Nullable<int> Visit_Type
		{
			get
			{
				return this._Visit_Type;
			}
			set
			{
				if ((this._Visit_Type != value))
				{
					this._Visit_Type = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CPTCodes", DbType="VarChar(2000) NOT NULL", CanBeNull=false)]
		public string CPTCodes
		{
			get
			{
				return this._CPTCodes;
			}
			set
			{
				if ((this._CPTCodes != value))
				{
					this._CPTCodes = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ICD9Codes", DbType="VarChar(2000) NOT NULL", CanBeNull=false)]
		public string ICD9Codes
		{
			get
			{
				return this._ICD9Codes;
			}
			set
			{
				if ((this._ICD9Codes != value))
				{
					this._ICD9Codes = value;
				}
			}
		}
		
		/// <summary>
		/// SmallDateTime rounds to the minute, so a transaction time read back never carries
		/// seconds.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_TransactionDate", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> TransactionDate
		{
			get
			{
				return this._TransactionDate;
			}
			set
			{
				if ((this._TransactionDate != value))
				{
					this._TransactionDate = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ProviderID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> ProviderID
		{
			get
			{
				return this._ProviderID;
			}
			set
			{
				if ((this._ProviderID != value))
				{
					this._ProviderID = value;
				}
			}
		}
		
		/// <summary>
		/// Placed last among the properties although its field is declared first. The column is a
		/// nullable VarChar(500).
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Bill_Desc", DbType="VarChar(500)")]
		public string Bill_Desc
		{
			get
			{
				return this._Bill_Desc;
			}
			set
			{
				if ((this._Bill_Desc != value))
				{
					this._Bill_Desc = value;
				}
			}
		}
	}
}
