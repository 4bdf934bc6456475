/*
 * Maps rows of dbo.tbl_Client_Healing_Hour for LINQ to SQL, storing one client's working days,
 * working and break times, holidays, appointment options and slot length. Every setting apart from
 * the two keys is a VarChar column, so times, flags and lists are kept as text and any parsing or
 * validation must happen in the code that reads or fills them. The DataContext fills the fields
 * named by Storage directly when loading; setters assign only on a change and raise no events, so
 * edits are found by comparing with the values originally loaded.
 */
namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Client_Healing_Hour")]
	public class tbl_Client_Healing_Hour
	{
		/// <summary>
		/// Identity key; 0 on a new object until an insert is submitted and read back.
		/// </summary>
		private decimal _N_HH_ID;
		
		/// <summary>
		/// Nullable client reference; a NULL column loads as null.
		/// </summary>
		private System.Nullable<decimal> _N_Client_IDF;
		
		private string _VC_Work_Days;
		
		private string _VC_Lump_Days;
		
		private string _VC_Lump_Dates;
		
		/// <summary>
		/// Start, end and break times are plain strings up to 100 characters, so a value like
		/// "9:00" and one like "09:00 AM" are both accepted and compare as different.
		/// </summary>
		private string _VC_Work_Start;
		
		private string _VC_Work_End;
		
		private string _VC_Work_Break_Start;
		
		private string _VC_Work_Break_End;
		
		/// <summary>
		/// Largest column here at 5000 characters; holidays are kept as a single string, not a set
		/// of separate rows.
		/// </summary>
		private string _VC_Holidays_List;
		
		/// <summary>
		/// These appointment option columns are each capped at 10 characters; the class does not
		/// restrict which values are used.
		/// </summary>
		private string _VC_App_Allowed_Break_Time;
		
		private string _VC_Mul_App_Allowed_Same_Time;
		
		private string _VC_App_Slots_Ass;
		
		private string _VC_App_Allowed_After_Office;
		
		private string _VC_App_Allowed_Holidays;

		/// <summary>
		/// Slot length is stored as text, so a caller needing minutes must parse it.
		/// </summary>
		private string _VC_Slot_Duration;
		
		public tbl_Client_Healing_Hour()
		{
		}
		
		/// <summary>
		/// IsDbGenerated keeps this value out of inserts, and AutoSync.Always writes the value
		/// generated by the database back into _N_HH_ID.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_HH_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_HH_ID
		{
			get
			{
				return this._N_HH_ID;
			}
			set
			{
				if ((this._N_HH_ID != value))
				{
					this._N_HH_ID = value;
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
				// Lifted comparison: null to null is a no-op, and null to a value assigns.
				if ((this._N_Client_IDF != value))
				{
					this._N_Client_IDF = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Work_Days", DbType="VarChar(50)")]
		public string VC_Work_Days
		{
			get
			{
				return this._VC_Work_Days;
			}
			set
			{
				// Ordinal string comparison; "Mon" and "mon" differ, so changing only the letter
				// case still assigns.
				if ((this._VC_Work_Days != value))
				{
					this._VC_Work_Days = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Lump_Days", DbType="VarChar(50)")]
		public string VC_Lump_Days
		{
			get
			{
				return this._VC_Lump_Days;
			}
			set
			{
				if ((this._VC_Lump_Days != value))
				{
					this._VC_Lump_Days = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Lump_Dates", DbType="VarChar(200)")]
		public string VC_Lump_Dates
		{
			get
			{
				return this._VC_Lump_Dates;
			}
			set
			{
				if ((this._VC_Lump_Dates != value))
				{
					this._VC_Lump_Dates = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Work_Start", DbType="VarChar(100)")]
		public string VC_Work_Start
		{
			get
			{
				return this._VC_Work_Start;
			}
			set
			{
				if ((this._VC_Work_Start != value))
				{
					this._VC_Work_Start = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Work_End", DbType="VarChar(100)")]
		public string VC_Work_End
		{
			get
			{
				return this._VC_Work_End;
			}
			set
			{
				if ((this._VC_Work_End != value))
				{
					this._VC_Work_End = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Work_Break_Start", DbType="VarChar(100)")]
		public string VC_Work_Break_Start
		{
			get
			{
				return this._VC_Work_Break_Start;
			}
			set
			{
				if ((this._VC_Work_Break_Start != value))
				{
					this._VC_Work_Break_Start = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Work_Break_End", DbType="VarChar(100)")]
		public string VC_Work_Break_End
		{
			get
			{
				return this._VC_Work_Break_End;
			}
			set
			{
				if ((this._VC_Work_Break_End != value))
				{
					this._VC_Work_Break_End = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Holidays_List", DbType="VarChar(5000)")]
		public string VC_Holidays_List
		{
			get
			{
				return this._VC_Holidays_List;
			}
			set
			{
				if ((this._VC_Holidays_List != value))
				{
					this._VC_Holidays_List = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_App_Allowed_Break_Time", DbType="VarChar(10)")]
		public string VC_App_Allowed_Break_Time
		{
			get
			{
				return this._VC_App_Allowed_Break_Time;
			}
			set
			{
				if ((this._VC_App_Allowed_Break_Time != value))
				{
					this._VC_App_Allowed_Break_Time = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Mul_App_Allowed_Same_Time", DbType="VarChar(10)")]
		public string VC_Mul_App_Allowed_Same_Time
		{
			get
			{
				return this._VC_Mul_App_Allowed_Same_Time;
			}
			set
			{
				if ((this._VC_Mul_App_Allowed_Same_Time != value))
				{
					this._VC_Mul_App_Allowed_Same_Time = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_App_Slots_Ass", DbType="VarChar(10)")]
		public string VC_App_Slots_Ass
		{
			get
			{
				return this._VC_App_Slots_Ass;
			}
			set
			{
				if ((this._VC_App_Slots_Ass != value))
				{
					this._VC_App_Slots_Ass = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_App_Allowed_After_Office", DbType="VarChar(10)")]
		public string VC_App_Allowed_After_Office
		{
			get
			{
				return this._VC_App_Allowed_After_Office;
			}
			set
			{
				if ((this._VC_App_Allowed_After_Office != value))
				{
					this._VC_App_Allowed_After_Office = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_App_Allowed_Holidays", DbType="VarChar(10)")]
		public string VC_App_Allowed_Holidays
		{
			get
			{
				return this._VC_App_Allowed_Holidays;
			}
			set
			{
				if ((this._VC_App_Allowed_Holidays != value))
				{
					this._VC_App_Allowed_Holidays = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Slot_Duration", DbType="VarChar(50)")]
		public string VC_Slot_Duration
		{
			get
			{
				return this._VC_Slot_Duration;
			}
			set
			{
				if ((this._VC_Slot_Duration != value))
				{
					this._VC_Slot_Duration = value;
				}
			}
		}
	}
}
