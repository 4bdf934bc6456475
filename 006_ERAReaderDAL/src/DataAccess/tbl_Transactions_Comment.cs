/*
 * Maps two SQL Server tables to LINQ to SQL entity classes: `dbo.tbl_Transactions_Comment` and,
 * through two separate classes, `dbo.tbl_Patient_Account`. The table and column attributes tell a
 * DataContext which table and column each property reads and writes, and which backing field to
 * fill directly. `tbl_Transactions_Comment` implements the two property-change interfaces, so each
 * setter brackets its field write with a changing event and a changed event.
 * `tbl_Patient_Account1` offers the same per-property partial hooks but raises no events.
 * `tbl_Patient_Account` is a plain field-and-property map of the same columns, with neither hooks
 * nor events.
 */
using System;
using System.ComponentModel;
using System.Data.Linq;
using System.Data.Linq.Mapping;
namespace ERAReader.DAL.DataAccess{
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Transactions_Comment")]
	public partial class tbl_Transactions_Comment : INotifyPropertyChanging, INotifyPropertyChanged
	{
		/// <summary>
		/// Every changing notification passes this one shared instance, whose property name is
		/// empty, so no new object is created per set; listeners can tell that the entity is about
		/// to change, but not which property.
		/// </summary>
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);

		/// <summary>
		/// Backing field for the identity key; LINQ to SQL writes it through the Storage name, so a
		/// value loaded or read back after insert does not pass through the setter.
		/// </summary>
		private decimal _N_ID;

		private System.Nullable<decimal> _Claim_Number;

		private System.Nullable<decimal> _PKID;

		private string _Comment;

		private System.Nullable<bool> _B_Is_Supervisor;

		private string _Supervisor_Alert;

		/// <summary>
		/// Despite its prefix, this holds text mapped to `VarChar(50)`, not a bool.
		/// </summary>
		private string _B_Is_Provider;

		private string _Provider_Alert;

		private string _Created_By;

		private System.Nullable<System.DateTime> _Date_Created;

		/// <summary>
		/// Non-nullable to match the `NOT NULL` column, so a newly constructed entity starts as
		/// false rather than null.
		/// </summary>
		private bool _Is_Answered;

		private string _User_Group;

		private System.Nullable<decimal> _N_ClientIDF;

		private System.Nullable<decimal> _N_SourceIDF;

		private string _VC_ChartNo;

		private System.Nullable<System.DateTime> _SDT_DOS;

		private System.Nullable<bool> _B_Type;

		#region Extensibility Method Definitions
		/// <summary>
		/// Runs at the end of the constructor, and so also for instances LINQ to SQL creates while
		/// loading rows through the parameterless constructor.
		/// </summary>
		partial void OnCreated();
		/// <summary>
		/// Each Changing hook gets the proposed value while the field still holds the old one; the
		/// matching Changed hook runs after the field and both events are updated. If no other part
		/// of the class gives a hook a body, calling it does nothing.
		/// </summary>
		partial void OnN_IDChanging(decimal value);
		partial void OnN_IDChanged();
		partial void OnClaim_NumberChanging(System.Nullable<decimal> value);
		partial void OnClaim_NumberChanged();
		partial void OnPKIDChanging(System.Nullable<decimal> value);
		partial void OnPKIDChanged();
		partial void OnCommentChanging(string value);
		partial void OnCommentChanged();
		partial void OnB_Is_SupervisorChanging(System.Nullable<bool> value);
		partial void OnB_Is_SupervisorChanged();
		partial void OnSupervisor_AlertChanging(string value);
		partial void OnSupervisor_AlertChanged();
		partial void OnB_Is_ProviderChanging(string value);
		partial void OnB_Is_ProviderChanged();
		partial void OnProvider_AlertChanging(string value);
		partial void OnProvider_AlertChanged();
		partial void OnCreated_ByChanging(string value);
		partial void OnCreated_ByChanged();
		partial void OnDate_CreatedChanging(System.Nullable<System.DateTime> value);
		partial void OnDate_CreatedChanged();
		partial void OnIs_AnsweredChanging(bool value);
		partial void OnIs_AnsweredChanged();
		partial void OnUser_GroupChanging(string value);
		partial void OnUser_GroupChanged();
		/// <summary>
		/// These hooks use the `ON_` prefix rather than `On`, so any implementation in another part
		/// of the class must use exactly these names.
		/// </summary>
		partial void ON_ClientIDFChanging(System.Nullable<decimal> value);
		partial void ON_ClientIDFChanged();
		partial void ON_SourceIDFChanging(System.Nullable<decimal> value);
		partial void ON_SourceIDFChanged();
		partial void OnVC_ChartNoChanging(string value);
		partial void OnVC_ChartNoChanged();
		partial void OnSDT_DOSChanging(System.Nullable<System.DateTime> value);
		partial void OnSDT_DOSChanged();
		partial void OnB_TypeChanging(System.Nullable<bool> value);
		partial void OnB_TypeChanged();
		#endregion
		
		/// <summary>
		/// Takes no arguments and only runs the `OnCreated` hook, so all fields start at their type
		/// defaults.
		/// </summary>
		public tbl_Transactions_Comment()
		{
			OnCreated();
		}
		
		/// <summary>
		/// This is the only key of the type. `IsDbGenerated` means the database assigns the value,
		/// and `AutoSync.OnInsert` copies the generated number back into `_N_ID` after an insert is
		/// submitted.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_ID
		{
			get
			{
				return this._N_ID;
			}
			set
			{
				// Assigning the value already held is a no-op: no hooks run and no events fire, so
				// setting 5 when the field already holds 5 does not mark the entity as changed.
				if ((this._N_ID != value))
				{
					this.OnN_IDChanging(value);
					// Raised before the field is overwritten, so a listener still sees the old
					// value when it handles the event.
					this.SendPropertyChanging();
					this._N_ID = value;
					// Raised after the write and carries the property name, unlike the changing
					// event.
					this.SendPropertyChanged("N_ID");
					this.OnN_IDChanged();
				}
			}
		}

		/// <summary>
		/// For nullable members the lifted `!=` treats two nulls as equal and null versus a number
		/// as different, so moving from null to 0 does fire both events.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Claim_Number", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> Claim_Number
		{
			get
			{
				return this._Claim_Number;
			}
			set
			{
				if ((this._Claim_Number != value))
				{
					this.OnClaim_NumberChanging(value);
					this.SendPropertyChanging();
					this._Claim_Number = value;
					this.SendPropertyChanged("Claim_Number");
					this.OnClaim_NumberChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PKID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> PKID
		{
			get
			{
				return this._PKID;
			}
			set
			{
				if ((this._PKID != value))
				{
					this.OnPKIDChanging(value);
					this.SendPropertyChanging();
					this._PKID = value;
					this.SendPropertyChanged("PKID");
					this.OnPKIDChanged();
				}
			}
		}
		
		/// <summary>
		/// The setter does no length check; the 5000-character limit applies only at the database.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Comment", DbType="VarChar(5000)")]
		public string Comment
		{
			get
			{
				return this._Comment;
			}
			set
			{
				// String `!=` compares by content, so assigning an equal string held in a
				// different instance fires nothing.
				if ((this._Comment != value))
				{
					this.OnCommentChanging(value);
					this.SendPropertyChanging();
					this._Comment = value;
					this.SendPropertyChanged("Comment");
					this.OnCommentChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Supervisor", DbType="Bit")]
		public System.Nullable<bool> B_Is_Supervisor
		{
			get
			{
				return this._B_Is_Supervisor;
			}
			set
			{
				if ((this._B_Is_Supervisor != value))
				{
					this.OnB_Is_SupervisorChanging(value);
					this.SendPropertyChanging();
					this._B_Is_Supervisor = value;
					this.SendPropertyChanged("B_Is_Supervisor");
					this.OnB_Is_SupervisorChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Supervisor_Alert", DbType="VarChar(50)")]
		public string Supervisor_Alert
		{
			get
			{
				return this._Supervisor_Alert;
			}
			set
			{
				if ((this._Supervisor_Alert != value))
				{
					this.OnSupervisor_AlertChanging(value);
					this.SendPropertyChanging();
					this._Supervisor_Alert = value;
					this.SendPropertyChanged("Supervisor_Alert");
					this.OnSupervisor_AlertChanged();
				}
			}
		}
		
		/// <summary>
		/// The column type is text of up to 50 characters; any string, including null, is accepted.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Provider", DbType="VarChar(50)")]
		public string B_Is_Provider
		{
			get
			{
				return this._B_Is_Provider;
			}
			set
			{
				if ((this._B_Is_Provider != value))
				{
					this.OnB_Is_ProviderChanging(value);
					this.SendPropertyChanging();
					this._B_Is_Provider = value;
					this.SendPropertyChanged("B_Is_Provider");
					this.OnB_Is_ProviderChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Provider_Alert", DbType="VarChar(50)")]
		public string Provider_Alert
		{
			get
			{
				return this._Provider_Alert;
			}
			set
			{
				if ((this._Provider_Alert != value))
				{
					this.OnProvider_AlertChanging(value);
					this.SendPropertyChanging();
					this._Provider_Alert = value;
					this.SendPropertyChanged("Provider_Alert");
					this.OnProvider_AlertChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Created_By", DbType="VarChar(50)")]
		public string Created_By
		{
			get
			{
				return this._Created_By;
			}
			set
			{
				if ((this._Created_By != value))
				{
					this.OnCreated_ByChanging(value);
					this.SendPropertyChanging();
					this._Created_By = value;
					this.SendPropertyChanged("Created_By");
					this.OnCreated_ByChanged();
				}
			}
		}
		
		/// <summary>
		/// SQL Server `SmallDateTime` has minute precision and a narrower range than .NET
		/// `DateTime`, so stored values can differ from what was assigned, and out-of-range values
		/// fail at the database.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Date_Created", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> Date_Created
		{
			get
			{
				return this._Date_Created;
			}
			set
			{
				if ((this._Date_Created != value))
				{
					this.OnDate_CreatedChanging(value);
					this.SendPropertyChanging();
					this._Date_Created = value;
					this.SendPropertyChanged("Date_Created");
					this.OnDate_CreatedChanged();
				}
			}
		}
		
		/// <summary>
		/// Maps to a `NOT NULL` bit, so every row loaded from the table has a definite true or
		/// false.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Is_Answered", DbType="Bit NOT NULL")]
		public bool Is_Answered
		{
			get
			{
				return this._Is_Answered;
			}
			set
			{
				if ((this._Is_Answered != value))
				{
					this.OnIs_AnsweredChanging(value);
					this.SendPropertyChanging();
					this._Is_Answered = value;
					this.SendPropertyChanged("Is_Answered");
					this.OnIs_AnsweredChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_User_Group", DbType="VarChar(200)")]
		public string User_Group
		{
			get
			{
				return this._User_Group;
			}
			set
			{
				if ((this._User_Group != value))
				{
					this.OnUser_GroupChanging(value);
					this.SendPropertyChanging();
					this._User_Group = value;
					this.SendPropertyChanged("User_Group");
					this.OnUser_GroupChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_ClientIDF", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_ClientIDF
		{
			get
			{
				return this._N_ClientIDF;
			}
			set
			{
				if ((this._N_ClientIDF != value))
				{
					this.ON_ClientIDFChanging(value);
					this.SendPropertyChanging();
					this._N_ClientIDF = value;
					this.SendPropertyChanged("N_ClientIDF");
					this.ON_ClientIDFChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_SourceIDF", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_SourceIDF
		{
			get
			{
				return this._N_SourceIDF;
			}
			set
			{
				if ((this._N_SourceIDF != value))
				{
					this.ON_SourceIDFChanging(value);
					this.SendPropertyChanging();
					this._N_SourceIDF = value;
					this.SendPropertyChanged("N_SourceIDF");
					this.ON_SourceIDFChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_ChartNo", DbType="VarChar(50)")]
		public string VC_ChartNo
		{
			get
			{
				return this._VC_ChartNo;
			}
			set
			{
				if ((this._VC_ChartNo != value))
				{
					this.OnVC_ChartNoChanging(value);
					this.SendPropertyChanging();
					this._VC_ChartNo = value;
					this.SendPropertyChanged("VC_ChartNo");
					this.OnVC_ChartNoChanged();
				}
			}
		}
		
		/// <summary>
		/// Unlike `Date_Created`, this uses the full SQL `DateTime` type, with sub-second
		/// precision.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_DOS", DbType="DateTime")]
		public System.Nullable<System.DateTime> SDT_DOS
		{
			get
			{
				return this._SDT_DOS;
			}
			set
			{
				if ((this._SDT_DOS != value))
				{
					this.OnSDT_DOSChanging(value);
					this.SendPropertyChanging();
					this._SDT_DOS = value;
					this.SendPropertyChanged("SDT_DOS");
					this.OnSDT_DOSChanged();
				}
			}
		}
		
		/// <summary>
		/// A nullable bit: null, false and true are three distinct states, and the setter's lifted
		/// comparison tells them apart.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Type", DbType="Bit  NULL")]
		public System.Nullable<bool> B_Type
		{
			get
			{
				return this._B_Type;
			}
			set
			{
				if ((this._B_Type != value))
				{
					this.OnB_TypeChanging(value);
					this.SendPropertyChanging();
					this._B_Type = value;
					this.SendPropertyChanged("B_Type");
					this.OnB_TypeChanged();
				}
			}
		}

		/// <summary>
		/// Both events are raised only from the setters, and only when a value actually changes.
		/// </summary>
		public event PropertyChangingEventHandler PropertyChanging;
		public event PropertyChangedEventHandler PropertyChanged;
		
		/// <summary>
		/// The null check skips the call when no handler is attached, so sets on an untracked
		/// instance cost only the comparison and the hooks.
		/// </summary>
		protected virtual void SendPropertyChanging()
		{
			if ((this.PropertyChanging != null))
			{
				// Uses the shared empty-name argument object rather than the name of the property
				// being set.
				this.PropertyChanging(this, emptyChangingEventArgs);
			}
		}
		
		/// <summary>
		/// Derived types may override this to change or extend how changed notifications are sent.
		/// </summary>
		protected virtual void SendPropertyChanged(String propertyName)
		{
			if ((this.PropertyChanged != null))
			{
				// A new argument object is created per notification so that each one carries its
				// own property name.
				this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
			}
		}
	}
}
namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Patient_Account")]
	public partial class tbl_Patient_Account1
	{
		
		/// <summary>
		/// This class and `tbl_Patient_Account` both map to `dbo.tbl_Patient_Account` with the same
		/// columns. Neither marks any column `IsPrimaryKey`, and LINQ to SQL will not submit
		/// inserts, updates or deletes for an entity type without a key. This class has
		/// per-property partial hooks but does not implement the change-notification interfaces.
		/// </summary>
		private decimal _N_PatientAccount_ID;
		
		private System.Nullable<decimal> _N_Client_ID;
		
		private System.Nullable<decimal> _N_Patient_ID;
		
		private System.Nullable<decimal> _N_Appointment_ID;
		
		private System.Nullable<decimal> _N_Amount;
		
		private System.Nullable<System.DateTime> _SDT_TransDate;
		
		private string _VC_Trans_By;
		
		private string _VC_Trans_Type;
		
		private string _VC_Payment_Type;
		
		#region Extensibility Method Definitions
		/// <summary>
		/// Same hook pattern as the comment entity, but these hooks are the only extension point
		/// because no events exist.
		/// </summary>
		partial void OnCreated();
		partial void ON_N_PatientAccount_IDChanging(decimal value);
		partial void ON_N_PatientAccount_IDChanged();
		partial void ON_N_Client_IDChanging(System.Nullable<decimal> value);
		partial void ON_N_Client_IDChanged();
		partial void ON_N_Patient_IDChanging(System.Nullable<decimal> value);
		partial void ON_N_Patient_IDChanged();
		partial void ON_N_Appointment_IDChanging(System.Nullable<decimal> value);
		partial void ON_N_Appointment_IDChanged();
		partial void ON_N_AmountChanging(System.Nullable<decimal> value);
		partial void ON_N_AmountChanged();
		partial void ON_SDT_TransDateChanging(System.Nullable<System.DateTime> value);
		partial void ON_SDT_TransDateChanged();
		partial void ON_VC_Trans_ByChanging(string value);
		partial void ON_VC_Trans_ByChanged();
		partial void ON_VC_Trans_TypeChanging(string value);
		partial void ON_VC_Trans_TypeChanged();
		partial void ON_VC_Payment_TypeChanging(string value);
		partial void ON_VC_Payment_TypeChanged();
		#endregion
		
		/// <summary>
		/// Only runs `OnCreated`; LINQ to SQL also calls it while loading rows.
		/// </summary>
		public tbl_Patient_Account1()
		{
			OnCreated();
		}
		
		/// <summary>
		/// `AutoSync.Always` asks LINQ to SQL to read the database-generated value back after both
		/// inserts and updates. `IsDbGenerated` means any value assigned in code is not meant to be
		/// sent to the database.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_PatientAccount_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_PatientAccount_ID
		{
			get
			{
				return this._N_PatientAccount_ID;
			}
			set
			{
				// Skips the hooks when the value is unchanged; with no events, a change tracker
				// must detect edits by comparing against its own stored copy of the original
				// values.
				if ((this._N_PatientAccount_ID != value))
				{
					this.ON_N_PatientAccount_IDChanging(value);
					this._N_PatientAccount_ID = value;
					this.ON_N_PatientAccount_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Client_ID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Client_ID
		{
			get
			{
				return this._N_Client_ID;
			}
			set
			{
				if ((this._N_Client_ID != value))
				{
					this.ON_N_Client_IDChanging(value);
					this._N_Client_ID = value;
					this.ON_N_Client_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Patient_ID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Patient_ID
		{
			get
			{
				return this._N_Patient_ID;
			}
			set
			{
				if ((this._N_Patient_ID != value))
				{
					this.ON_N_Patient_IDChanging(value);
					this._N_Patient_ID = value;
					this.ON_N_Patient_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Appointment_ID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Appointment_ID
		{
			get
			{
				return this._N_Appointment_ID;
			}
			set
			{
				if ((this._N_Appointment_ID != value))
				{
					this.ON_N_Appointment_IDChanging(value);
					this._N_Appointment_ID = value;
					this.ON_N_Appointment_IDChanged();
				}
			}
		}
		
		/// <summary>
		/// SQL `Money` keeps four decimal places, so a `decimal` with more places is rounded by the
		/// database when stored.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Amount", DbType="Money")]
		public System.Nullable<decimal> N_Amount
		{
			get
			{
				return this._N_Amount;
			}
			set
			{
				if ((this._N_Amount != value))
				{
					this.ON_N_AmountChanging(value);
					this._N_Amount = value;
					this.ON_N_AmountChanged();
				}
			}
		}
		
		/// <summary>
		/// Uses minute-precision `SmallDateTime`, so seconds in the assigned value are not kept in
		/// the stored row.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_TransDate", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_TransDate
		{
			get
			{
				return this._SDT_TransDate;
			}
			set
			{
				if ((this._SDT_TransDate != value))
				{
					this.ON_SDT_TransDateChanging(value);
					this._SDT_TransDate = value;
					this.ON_SDT_TransDateChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Trans_By", DbType="VarChar(50)")]
		public string VC_Trans_By
		{
			get
			{
				return this._VC_Trans_By;
			}
			set
			{
				if ((this._VC_Trans_By != value))
				{
					this.ON_VC_Trans_ByChanging(value);
					this._VC_Trans_By = value;
					this.ON_VC_Trans_ByChanged();
				}
			}
		}
		
		/// <summary>
		/// Limited to 10 characters by the column, as is `VC_Payment_Type`; the setter does not
		/// enforce it.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Trans_Type", DbType="VarChar(10)")]
		public string VC_Trans_Type
		{
			get
			{
				return this._VC_Trans_Type;
			}
			set
			{
				if ((this._VC_Trans_Type != value))
				{
					this.ON_VC_Trans_TypeChanging(value);
					this._VC_Trans_Type = value;
					this.ON_VC_Trans_TypeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Payment_Type", DbType="VarChar(10)")]
		public string VC_Payment_Type
		{
			get
			{
				return this._VC_Payment_Type;
			}
			set
			{
				if ((this._VC_Payment_Type != value))
				{
					this.ON_VC_Payment_TypeChanging(value);
					this._VC_Payment_Type = value;
					this.ON_VC_Payment_TypeChanged();
				}
			}
		}
	}
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Patient_Account")]
	public partial class tbl_Patient_Account
	{
		
		/// <summary>
		/// A plain map of the same table and columns as `tbl_Patient_Account1`, without hooks or
		/// notifications, so code that sets a property here gets no callbacks at all.
		/// </summary>
		private decimal _N_PatientAccount_ID;
		
		private System.Nullable<decimal> _N_Client_ID;
		
		private System.Nullable<decimal> _N_Patient_ID;
		
		private System.Nullable<decimal> _N_Appointment_ID;
		
		private System.Nullable<decimal> _N_Amount;
		
		private System.Nullable<System.DateTime> _SDT_TransDate;
		
		private string _VC_Trans_By;
		
		private string _VC_Trans_Type;
		
		private string _VC_Payment_Type;
		
		/// <summary>
		/// Empty, so an instance starts with default values and nothing runs on construction or
		/// load.
		/// </summary>
		public tbl_Patient_Account()
		{
		}
		
		/// <summary>
		/// Same identity mapping as in `tbl_Patient_Account1`: database-generated, refreshed after
		/// every insert or update, and not a primary key.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_PatientAccount_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_PatientAccount_ID
		{
			get
			{
				return this._N_PatientAccount_ID;
			}
			set
			{
				// The equality guard only avoids rewriting the same value; since nothing else
				// happens in the setter, the result would be the same without it.
				if ((this._N_PatientAccount_ID != value))
				{
					this._N_PatientAccount_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Client_ID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Client_ID
		{
			get
			{
				return this._N_Client_ID;
			}
			set
			{
				if ((this._N_Client_ID != value))
				{
					this._N_Client_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Patient_ID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Patient_ID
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Appointment_ID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Appointment_ID
		{
			get
			{
				return this._N_Appointment_ID;
			}
			set
			{
				if ((this._N_Appointment_ID != value))
				{
					this._N_Appointment_ID = value;
				}
			}
		}
		
		/// <summary>
		/// Both classes store this amount as nullable, so a row with no amount reads back as null
		/// rather than zero.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Amount", DbType="Money")]
		public System.Nullable<decimal> N_Amount
		{
			get
			{
				return this._N_Amount;
			}
			set
			{
				if ((this._N_Amount != value))
				{
					this._N_Amount = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_TransDate", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_TransDate
		{
			get
			{
				return this._SDT_TransDate;
			}
			set
			{
				if ((this._SDT_TransDate != value))
				{
					this._SDT_TransDate = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Trans_By", DbType="VarChar(50)")]
		public string VC_Trans_By
		{
			get
			{
				return this._VC_Trans_By;
			}
			set
			{
				if ((this._VC_Trans_By != value))
				{
					this._VC_Trans_By = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Trans_Type", DbType="VarChar(10)")]
		public string VC_Trans_Type
		{
			get
			{
				return this._VC_Trans_Type;
			}
			set
			{
				if ((this._VC_Trans_Type != value))
				{
					this._VC_Trans_Type = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Payment_Type", DbType="VarChar(10)")]
		public string VC_Payment_Type
		{
			get
			{
				return this._VC_Payment_Type;
			}
			set
			{
				if ((this._VC_Payment_Type != value))
				{
					this._VC_Payment_Type = value;
				}
			}
		}
	}
}
#pragma warning restore 1591
