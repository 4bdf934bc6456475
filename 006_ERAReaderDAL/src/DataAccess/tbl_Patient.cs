/*
 * Maps one row of the patient table to an object for LINQ to SQL and tells that mapper about every
 * edit. Each scalar column is a private field behind a property. Its setter does nothing when the
 * new value equals the old one. Otherwise it calls a changing hook, raises PropertyChanging,
 * stores the value, raises PropertyChanged and calls a changed hook. Ten child collections are
 * keyed on the patient's identity column. Each is an EntitySet that the constructor wires to
 * attach and detach callbacks, which point the child's back reference at this patient or clear it.
 * The two events are the shared channel through which change tracking and any bound listener see
 * edits.
 */
namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Patient")]
	public partial class tbl_Patient : INotifyPropertyChanging, INotifyPropertyChanged
	{
		/// <summary>
		/// One shared instance with an empty property name serves every PropertyChanging call, so
		/// no object is allocated per edit. Listeners learn only that this object is about to
		/// change, not which column. LINQ to SQL uses this notice to copy the original values
		/// before the first edit is stored.
		/// </summary>
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		/// <summary>
		/// Builds all ten child sets before OnCreated runs. The collection getters return the
		/// fields directly, so a set that was never created would be handed out as null.
		/// </summary>
		public tbl_Patient()
		{
			// The first callback runs when a child is added to the set and the second when one is
			// removed. Adding an appointment here therefore sets that appointment's tbl_Patient to
			// this patient with no separate call.
			this._tbl_HH_Appointments = new EntitySet<tbl_HH_Appointment>(new Action<tbl_HH_Appointment>(this.attach_tbl_HH_Appointments), new Action<tbl_HH_Appointment>(this.detach_tbl_HH_Appointments));
			// Same wiring for copay history rows. Each set is paired with its own attach and
			// detach methods near the end of the class, so swapping a pair would point children at
			// the wrong handlers.
			this._tbl_HH_Copay_Histories = new EntitySet<tbl_HH_Copay_History>(new Action<tbl_HH_Copay_History>(this.attach_tbl_HH_Copay_Histories), new Action<tbl_HH_Copay_History>(this.detach_tbl_HH_Copay_Histories));
			this._tbl_Patient_Emergency_Contact_Persons = new EntitySet<tbl_Patient_Emergency_Contact_Person>(new Action<tbl_Patient_Emergency_Contact_Person>(this.attach_tbl_Patient_Emergency_Contact_Persons), new Action<tbl_Patient_Emergency_Contact_Person>(this.detach_tbl_Patient_Emergency_Contact_Persons));
			this._tbl_Patient_Employer_Details = new EntitySet<tbl_Patient_Employer_Detail>(new Action<tbl_Patient_Employer_Detail>(this.attach_tbl_Patient_Employer_Details), new Action<tbl_Patient_Employer_Detail>(this.detach_tbl_Patient_Employer_Details));
			this._tbl_Patient_Image_Attachments = new EntitySet<tbl_Patient_Image_Attachment>(new Action<tbl_Patient_Image_Attachment>(this.attach_tbl_Patient_Image_Attachments), new Action<tbl_Patient_Image_Attachment>(this.detach_tbl_Patient_Image_Attachments));
			this._tbl_Patient_Insurance_Infos = new EntitySet<tbl_Patient_Insurance_Info>(new Action<tbl_Patient_Insurance_Info>(this.attach_tbl_Patient_Insurance_Infos), new Action<tbl_Patient_Insurance_Info>(this.detach_tbl_Patient_Insurance_Infos));
			this._tbl_Patient_Other_Provider_Infos = new EntitySet<tbl_Patient_Other_Provider_Info>(new Action<tbl_Patient_Other_Provider_Info>(this.attach_tbl_Patient_Other_Provider_Infos), new Action<tbl_Patient_Other_Provider_Info>(this.detach_tbl_Patient_Other_Provider_Infos));
			this._tbl_Patient_PCP_Infos = new EntitySet<tbl_Patient_PCP_Info>(new Action<tbl_Patient_PCP_Info>(this.attach_tbl_Patient_PCP_Infos), new Action<tbl_Patient_PCP_Info>(this.detach_tbl_Patient_PCP_Infos));
			this._tbl_Patient_Subscriber_Infos = new EntitySet<tbl_Patient_Subscriber_Info>(new Action<tbl_Patient_Subscriber_Info>(this.attach_tbl_Patient_Subscriber_Infos), new Action<tbl_Patient_Subscriber_Info>(this.detach_tbl_Patient_Subscriber_Infos));
			// The tenth set follows the same pattern as the others. Its key pair is N_Patient_ID
			// to N_Patient_IDF, as in its association attribute.
			this._tbl_Appointments_Patient_Insurance_Infos = new EntitySet<tbl_Appointments_Patient_Insurance_Info>(new Action<tbl_Appointments_Patient_Insurance_Info>(this.attach_tbl_Appointments_Patient_Insurance_Infos), new Action<tbl_Appointments_Patient_Insurance_Info>(this.detach_tbl_Appointments_Patient_Insurance_Infos));
			// Runs last, after every set exists, so a hook implementation may safely touch the
			// collections. If no part of the partial class implements OnCreated, the call is
			// removed at compile time.
			OnCreated();
		}
		
		/// <summary>
		/// Identity key. On an object created in code it stays 0, the decimal default, until an
		/// insert writes back the value the database assigned.
		/// </summary>
		private decimal _N_Patient_ID;
		
		private string _VC_First_Name;
		
		private string _VC_Last_Name;
		
		private string _VC_Middle_Name;
		
		private string _VC_Suffix_Name;
		
		private string _VC_Gender;
		
		/// <summary>
		/// Null maps to SQL NULL, so a patient row can exist with no date of birth. Callers that
		/// compute ages must check HasValue first.
		/// </summary>
		private System.Nullable<System.DateTime> _SDT_DOB;
		
		private string _VC_SSNumber;
		
		private string _VC_Handicaped;
		
		private string _VC_Handicaped_Note;
		
		private string _VC_Student_Status;
		
		private string _VC_Marital_Status;
		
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
		
		private string _VC_Fax;
		
		private string _VC_Email;
		
		private string _VC_Primery_Service_Provider;
		
		private string _VC_CreatedBy_IDF;
		
		private System.Nullable<System.DateTime> _SD_Created_ON;
		
		private string _VC_ModifiedBy_IDF;
		
		private System.Nullable<System.DateTime> _SDT_Modified_ON;
		
		/// <summary>
		/// A nullable flag, so it holds true, false or unknown. A test such as B_Is_Deleted == true
		/// yields false for null, which treats unknown rows like rows not flagged.
		/// </summary>
		private System.Nullable<bool> _B_Is_Deleted;
		
		private System.Nullable<decimal> _N_Client_IDF;
		
		private string _VC_Chart_Number;
		
		private string _VC_Coverage_Status;
		
		private string _VC_School_Name;
		
		private string _VC_Type;
		
		private string _VC_Subscriber_Relationship;
		
		/// <summary>
		/// The person and relationship fields below are plain values with no association attribute,
		/// so the mapper loads no related object for them. Callers must look those rows up
		/// themselves.
		/// </summary>
		private System.Nullable<decimal> _N_Subscriber_ID;
		
		private string _VC_Guardian_Relationship;
		
		private System.Nullable<decimal> _N_Guardian_ID;
		
		private System.Nullable<System.DateTime> _SDT_Signature_Date;
		
		private string _VC_Subscriber_Relationship2;
		
		private System.Nullable<decimal> _N_Subscriber_ID2;
		
		private string _VC_Session_User;
		
		/// <summary>
		/// Despite its prefix this is a string of up to three characters (VarChar(3)), not a bool.
		/// Any test on it is a text comparison, and case matters.
		/// </summary>
		private string _B_Is_Edit;
		
		/// <summary>
		/// A plain bool mapped to a NOT NULL bit. A new patient object starts at false and is
		/// inserted with false unless a caller sets it.
		/// </summary>
		private bool _B_Is_InActive;
		
		private System.Nullable<decimal> _EthnicityID;
		
		private System.Nullable<decimal> _RaceID;
		
		private System.Nullable<decimal> _LanguageID;
		
		private System.Nullable<decimal> _RelationShipID;
		
		private System.Nullable<bool> _B_Is_Ixtavio;
		
		private string _VC_Present_Status;
		
		/// <summary>
		/// Balances use Decimal(18,2) columns. The setter places no limit on the scale of the value
		/// it stores, so extra decimal places are handled only by the database on write.
		/// </summary>
		private System.Nullable<decimal> _CoPayBalance;
		
		private System.Nullable<decimal> _OtherBalance;
		
		private System.Nullable<System.DateTime> _SDT_Migration_Date;
		
		private string _SkypeID;
		
		private string _VC_PCPName;
		
		/// <summary>
		/// The first of ten child collections. Each is created once in the constructor and is not
		/// replaced later, because the collection setters copy contents in with Assign.
		/// </summary>
		private EntitySet<tbl_HH_Appointment> _tbl_HH_Appointments;

		private EntitySet<tbl_HH_Copay_History> _tbl_HH_Copay_Histories;

		private EntitySet<tbl_Patient_Emergency_Contact_Person> _tbl_Patient_Emergency_Contact_Persons;
		
		private EntitySet<tbl_Patient_Employer_Detail> _tbl_Patient_Employer_Details;
		
		private EntitySet<tbl_Patient_Image_Attachment> _tbl_Patient_Image_Attachments;
		
		private EntitySet<tbl_Patient_Insurance_Info> _tbl_Patient_Insurance_Infos;

		private EntitySet<tbl_Patient_Other_Provider_Info> _tbl_Patient_Other_Provider_Infos;
		
		private EntitySet<tbl_Patient_PCP_Info> _tbl_Patient_PCP_Infos;
		
		private EntitySet<tbl_Patient_Subscriber_Info> _tbl_Patient_Subscriber_Infos;

        private EntitySet<tbl_Appointments_Patient_Insurance_Info> _tbl_Appointments_Patient_Insurance_Infos;

		#region Extensibility Method Definitions
		/// <summary>
		/// LINQ to SQL calls OnLoaded after it fills an object from a query row. It calls
		/// OnValidate during SubmitChanges with the pending insert, update or delete action, so
		/// checks placed there run before the row is written.
		/// </summary>
		partial void OnLoaded();
		partial void OnValidate(System.Data.Linq.ChangeAction action);
		/// <summary>
		/// Called only from the end of the constructor. It fires both for objects built in code and
		/// for objects the mapper creates when it reads rows.
		/// </summary>
		partial void OnCreated();
		/// <summary>
		/// Each column has two hooks. The Changing hook receives the incoming value before it is
		/// stored, and the Changed hook runs after both events. A Changing hook returns void and so
		/// cannot refuse a value except by throwing, which stops the setter before any event or
		/// assignment.
		/// </summary>
		partial void On_N_Patient_IDChanging(decimal value);
		partial void On_N_Patient_IDChanged();
		partial void On_VC_First_NameChanging(string value);
		partial void On_VC_First_NameChanged();
		partial void On_VC_Last_NameChanging(string value);
		partial void On_VC_Last_NameChanged();
		partial void On_VC_Middle_NameChanging(string value);
		partial void On_VC_Middle_NameChanged();
		partial void On_VC_Suffix_NameChanging(string value);
		partial void On_VC_Suffix_NameChanged();
		partial void On_VC_GenderChanging(string value);
		partial void On_VC_GenderChanged();
		partial void On_SDT_DOBChanging(System.Nullable<System.DateTime> value);
		partial void On_SDT_DOBChanged();
		partial void On_VC_SSNumberChanging(string value);
		partial void On_VC_SSNumberChanged();
		partial void On_VC_HandicapedChanging(string value);
		partial void On_VC_HandicapedChanged();
		partial void On_VC_Handicaped_NoteChanging(string value);
		partial void On_VC_Handicaped_NoteChanged();
		partial void On_VC_Student_StatusChanging(string value);
		partial void On_VC_Student_StatusChanged();
		partial void On_VC_Marital_StatusChanging(string value);
		partial void On_VC_Marital_StatusChanged();
		partial void On_VC_Address_1Changing(string value);
		partial void On_VC_Address_1Changed();
		partial void On_VC_Address_2Changing(string value);
		partial void On_VC_Address_2Changed();
		partial void On_VC_CountryChanging(string value);
		partial void On_VC_CountryChanged();
		partial void On_VC_PO_BoxChanging(string value);
		partial void On_VC_PO_BoxChanged();
		partial void On_VC_Zip_CodeChanging(string value);
		partial void On_VC_Zip_CodeChanged();
		partial void On_VC_StateChanging(string value);
		partial void On_VC_StateChanged();
		partial void On_VC_CityChanging(string value);
		partial void On_VC_CityChanged();
		partial void On_VC_Phone1Changing(string value);
		partial void On_VC_Phone1Changed();
		partial void On_VC_Phone_Type1Changing(string value);
		partial void On_VC_Phone_Type1Changed();
		partial void On_VC_Phone2Changing(string value);
		partial void On_VC_Phone2Changed();
		partial void On_VC_Phone_Type2Changing(string value);
		partial void On_VC_Phone_Type2Changed();
		partial void On_VC_Phone3Changing(string value);
		partial void On_VC_Phone3Changed();
		partial void On_VC_Phone_Type3Changing(string value);
		partial void On_VC_Phone_Type3Changed();
		partial void On_VC_FaxChanging(string value);
		partial void On_VC_FaxChanged();
		partial void On_VC_EmailChanging(string value);
		partial void On_VC_EmailChanged();
		partial void On_VC_Primery_Service_ProviderChanging(string value);
		partial void On_VC_Primery_Service_ProviderChanged();
		partial void On_VC_CreatedBy_IDFChanging(string value);
		partial void On_VC_CreatedBy_IDFChanged();
		partial void On_SD_Created_ONChanging(System.Nullable<System.DateTime> value);
		partial void On_SD_Created_ONChanged();
		partial void On_VC_ModifiedBy_IDFChanging(string value);
		partial void On_VC_ModifiedBy_IDFChanged();
		partial void On_SDT_Modified_ONChanging(System.Nullable<System.DateTime> value);
		partial void On_SDT_Modified_ONChanged();
		partial void On_B_Is_DeletedChanging(System.Nullable<bool> value);
		partial void On_B_Is_DeletedChanged();
		partial void On_N_Client_IDFChanging(System.Nullable<decimal> value);
		partial void On_N_Client_IDFChanged();
		partial void On_VC_Chart_NumberChanging(string value);
		partial void On_VC_Chart_NumberChanged();
		partial void On_VC_Coverage_StatusChanging(string value);
		partial void On_VC_Coverage_StatusChanged();
		partial void On_VC_School_NameChanging(string value);
		partial void On_VC_School_NameChanged();
		partial void On_VC_TypeChanging(string value);
		partial void On_VC_TypeChanged();
		partial void On_VC_Subscriber_RelationshipChanging(string value);
		partial void On_VC_Subscriber_RelationshipChanged();
		partial void On_N_Subscriber_IDChanging(System.Nullable<decimal> value);
		partial void On_N_Subscriber_IDChanged();
		partial void On_VC_Guardian_RelationshipChanging(string value);
		partial void On_VC_Guardian_RelationshipChanged();
		partial void On_N_Guardian_IDChanging(System.Nullable<decimal> value);
		partial void On_N_Guardian_IDChanged();
		partial void On_SDT_Signature_DateChanging(System.Nullable<System.DateTime> value);
		partial void On_SDT_Signature_DateChanged();
		partial void On_VC_Subscriber_Relationship2Changing(string value);
		partial void On_VC_Subscriber_Relationship2Changed();
		partial void On_N_Subscriber_ID2Changing(System.Nullable<decimal> value);
		partial void On_N_Subscriber_ID2Changed();
		partial void On_VC_Session_UserChanging(string value);
		partial void On_VC_Session_UserChanged();
		partial void On_B_Is_EditChanging(string value);
		partial void On_B_Is_EditChanged();
		partial void On_B_Is_InActiveChanging(bool value);
		partial void On_B_Is_InActiveChanged();
		partial void On_EthnicityIDChanging(System.Nullable<decimal> value);
		partial void On_EthnicityIDChanged();
		partial void On_RaceIDChanging(System.Nullable<decimal> value);
		partial void On_RaceIDChanged();
		partial void On_LanguageIDChanging(System.Nullable<decimal> value);
		partial void On_LanguageIDChanged();
		partial void On_RelationShipIDChanging(System.Nullable<decimal> value);
		partial void On_RelationShipIDChanged();
		partial void On_B_Is_IxtavioChanging(System.Nullable<bool> value);
		partial void On_B_Is_IxtavioChanged();
		partial void On_VC_Present_StatusChanging(string value);
		partial void On_VC_Present_StatusChanged();
		partial void On_CoPayBalanceChanging(System.Nullable<decimal> value);
		partial void On_CoPayBalanceChanged();
		partial void On_OtherBalanceChanging(System.Nullable<decimal> value);
		partial void On_OtherBalanceChanged();
		partial void On_SDT_Migration_DateChanging(System.Nullable<System.DateTime> value);
		partial void On_SDT_Migration_DateChanged();
		partial void On_SkypeIDChanging(string value);
		partial void On_SkypeIDChanged();
		partial void On_VC_PCPNameChanging(string value);
		partial void On_VC_PCPNameChanged();
		#endregion
		
		/// <summary>
		/// IsDbGenerated with AutoSync.OnInsert means the insert leaves this column out. After
		/// SubmitChanges, the generated identity is read back through the Storage field, not
		/// through this setter, so no change events or hooks fire for it. IsPrimaryKey makes it the
		/// key for identity tracking and for every association below.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Patient_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_Patient_ID
		{
			get
			{
				return this._N_Patient_ID;
			}
			set
			{
				// Decimal equality ignores trailing zeros. Setting 7.00m while the field holds 7m
				// counts as no change, so no hooks run, no events fire and no update is queued.
				if ((this._N_Patient_ID != value))
				{
					// The order matters. The hook and PropertyChanging come before the assignment
					// so the tracker can copy the old value first. Storing the value earlier would
					// make the tracker record the new value as the original, and the update would
					// be missed.
					this.On_N_Patient_IDChanging(value);
					this.SendPropertyChanging();
					this._N_Patient_ID = value;
					// This name must match the property name exactly. Listeners compare it as
					// text, so a misspelling would make bound views miss the update without any
					// error.
					this.SendPropertyChanged("N_Patient_ID");
					this.On_N_Patient_IDChanged();
				}
			}
		}
		
		/// <summary>
		/// A non-Unicode column of up to 50 characters. The setter checks neither length nor
		/// characters, so a 60-character name passes here and is dealt with only by the database
		/// when the row is written.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_First_Name", DbType="VarChar(50)")]
		public string VC_First_Name
		{
			get
			{
				return this._VC_First_Name;
			}
			set
			{
				// String != compares by ordinal value and is case-sensitive. Changing "ann" to
				// "Ann" raises both events and marks the row as changed, and null and "" also
				// count as different values.
				if ((this._VC_First_Name != value))
				{
					this.On_VC_First_NameChanging(value);
					this.SendPropertyChanging();
					this._VC_First_Name = value;
					this.SendPropertyChanged("VC_First_Name");
					this.On_VC_First_NameChanged();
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
					this.On_VC_Last_NameChanging(value);
					this.SendPropertyChanging();
					this._VC_Last_Name = value;
					this.SendPropertyChanged("VC_Last_Name");
					this.On_VC_Last_NameChanged();
				}
			}
		}
		
		/// <summary>
		/// The middle name column allows only 10 characters, against 50 for first, last and suffix.
		/// A longer middle name fits in memory but not in the column.
		/// </summary>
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
					this.On_VC_Middle_NameChanging(value);
					this.SendPropertyChanging();
					this._VC_Middle_Name = value;
					this.SendPropertyChanged("VC_Middle_Name");
					this.On_VC_Middle_NameChanged();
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
					this.On_VC_Suffix_NameChanging(value);
					this.SendPropertyChanging();
					this._VC_Suffix_Name = value;
					this.SendPropertyChanged("VC_Suffix_Name");
					this.On_VC_Suffix_NameChanged();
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
					this.On_VC_GenderChanging(value);
					this.SendPropertyChanging();
					this._VC_Gender = value;
					this.SendPropertyChanged("VC_Gender");
					this.On_VC_GenderChanged();
				}
			}
		}
		
		/// <summary>
		/// SmallDateTime keeps only minutes and covers 1900-01-01 through 2079-06-06. A date such
		/// as 1899-12-31 passes this setter but fails on submit, and seconds are lost on a
		/// save-and-reload round trip.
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
				// Lifted != on a nullable date: null to null is no change, and null to a date is a
				// change. Two DateTimes with equal ticks compare equal even when their Kind
				// differs, so switching only the Kind raises nothing.
				if ((this._SDT_DOB != value))
				{
					this.On_SDT_DOBChanging(value);
					this.SendPropertyChanging();
					this._SDT_DOB = value;
					this.SendPropertyChanged("SDT_DOB");
					this.On_SDT_DOBChanged();
				}
			}
		}
		
		/// <summary>
		/// Stored as text of up to 50 characters. No format is checked here, so any string,
		/// including an empty one, is accepted and counts as a change from null.
		/// </summary>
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
					this.On_VC_SSNumberChanging(value);
					this.SendPropertyChanging();
					this._VC_SSNumber = value;
					this.SendPropertyChanged("VC_SSNumber");
					this.On_VC_SSNumberChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Handicaped", DbType="VarChar(50)")]
		public string VC_Handicaped
		{
			get
			{
				return this._VC_Handicaped;
			}
			set
			{
				if ((this._VC_Handicaped != value))
				{
					this.On_VC_HandicapedChanging(value);
					this.SendPropertyChanging();
					this._VC_Handicaped = value;
					this.SendPropertyChanged("VC_Handicaped");
					this.On_VC_HandicapedChanged();
				}
			}
		}
		
		/// <summary>
		/// At 5000 characters this note is the widest text column in the class. The setter applies
		/// no length limit of its own.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Handicaped_Note", DbType="VarChar(5000)")]
		public string VC_Handicaped_Note
		{
			get
			{
				return this._VC_Handicaped_Note;
			}
			set
			{
				if ((this._VC_Handicaped_Note != value))
				{
					this.On_VC_Handicaped_NoteChanging(value);
					this.SendPropertyChanging();
					this._VC_Handicaped_Note = value;
					this.SendPropertyChanged("VC_Handicaped_Note");
					this.On_VC_Handicaped_NoteChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Student_Status", DbType="VarChar(50)")]
		public string VC_Student_Status
		{
			get
			{
				return this._VC_Student_Status;
			}
			set
			{
				if ((this._VC_Student_Status != value))
				{
					this.On_VC_Student_StatusChanging(value);
					this.SendPropertyChanging();
					this._VC_Student_Status = value;
					this.SendPropertyChanged("VC_Student_Status");
					this.On_VC_Student_StatusChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Marital_Status", DbType="VarChar(50)")]
		public string VC_Marital_Status
		{
			get
			{
				return this._VC_Marital_Status;
			}
			set
			{
				if ((this._VC_Marital_Status != value))
				{
					this.On_VC_Marital_StatusChanging(value);
					this.SendPropertyChanging();
					this._VC_Marital_Status = value;
					this.SendPropertyChanged("VC_Marital_Status");
					this.On_VC_Marital_StatusChanged();
				}
			}
		}
		
		/// <summary>
		/// Both address lines allow 75 characters, and each is set and tracked independently.
		/// Clearing one line leaves the other untouched.
		/// </summary>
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
					this.On_VC_Address_1Changing(value);
					this.SendPropertyChanging();
					this._VC_Address_1 = value;
					this.SendPropertyChanged("VC_Address_1");
					this.On_VC_Address_1Changed();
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
					this.On_VC_Address_2Changing(value);
					this.SendPropertyChanging();
					this._VC_Address_2 = value;
					this.SendPropertyChanged("VC_Address_2");
					this.On_VC_Address_2Changed();
				}
			}
		}
		
		/// <summary>
		/// Country and state both allow 30 characters, city allows 50, and the PO box allows 50.
		/// None of these fields is checked against another.
		/// </summary>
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
					this.On_VC_CountryChanging(value);
					this.SendPropertyChanging();
					this._VC_Country = value;
					this.SendPropertyChanged("VC_Country");
					this.On_VC_CountryChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_PO_Box", DbType="VarChar(50)")]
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
					this.On_VC_PO_BoxChanging(value);
					this.SendPropertyChanging();
					this._VC_PO_Box = value;
					this.SendPropertyChanged("VC_PO_Box");
					this.On_VC_PO_BoxChanged();
				}
			}
		}
		
		/// <summary>
		/// Ten characters are enough for a nine-digit code with a hyphen, as in 12345-6789.
		/// Anything longer fits in memory but not in the column.
		/// </summary>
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
					this.On_VC_Zip_CodeChanging(value);
					this.SendPropertyChanging();
					this._VC_Zip_Code = value;
					this.SendPropertyChanged("VC_Zip_Code");
					this.On_VC_Zip_CodeChanged();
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
					this.On_VC_StateChanging(value);
					this.SendPropertyChanging();
					this._VC_State = value;
					this.SendPropertyChanged("VC_State");
					this.On_VC_StateChanged();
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
					this.On_VC_CityChanging(value);
					this.SendPropertyChanging();
					this._VC_City = value;
					this.SendPropertyChanged("VC_City");
					this.On_VC_CityChanged();
				}
			}
		}
		
		/// <summary>
		/// Each phone number allows 20 characters, and its type column allows 15. The three
		/// numbered pairs share no logic, so setting a number does not set or clear its type.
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
					this.On_VC_Phone1Changing(value);
					this.SendPropertyChanging();
					this._VC_Phone1 = value;
					this.SendPropertyChanged("VC_Phone1");
					this.On_VC_Phone1Changed();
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
					this.On_VC_Phone_Type1Changing(value);
					this.SendPropertyChanging();
					this._VC_Phone_Type1 = value;
					this.SendPropertyChanged("VC_Phone_Type1");
					this.On_VC_Phone_Type1Changed();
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
					this.On_VC_Phone2Changing(value);
					this.SendPropertyChanging();
					this._VC_Phone2 = value;
					this.SendPropertyChanged("VC_Phone2");
					this.On_VC_Phone2Changed();
				}
			}
		}
		
		/// <summary>
		/// The second number and its type behave exactly like the first pair. A caller that clears
		/// VC_Phone2 must clear VC_Phone_Type2 separately if the two should stay consistent.
		/// </summary>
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
					this.On_VC_Phone_Type2Changing(value);
					this.SendPropertyChanging();
					this._VC_Phone_Type2 = value;
					this.SendPropertyChanged("VC_Phone_Type2");
					this.On_VC_Phone_Type2Changed();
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
					this.On_VC_Phone3Changing(value);
					this.SendPropertyChanging();
					this._VC_Phone3 = value;
					this.SendPropertyChanged("VC_Phone3");
					this.On_VC_Phone3Changed();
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
					this.On_VC_Phone_Type3Changing(value);
					this.SendPropertyChanging();
					this._VC_Phone_Type3 = value;
					this.SendPropertyChanged("VC_Phone_Type3");
					this.On_VC_Phone_Type3Changed();
				}
			}
		}
		
		/// <summary>
		/// Fax uses the same 20-character limit as the phone numbers but has no type column beside
		/// it.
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
					this.On_VC_FaxChanging(value);
					this.SendPropertyChanging();
					this._VC_Fax = value;
					this.SendPropertyChanged("VC_Fax");
					this.On_VC_FaxChanged();
				}
			}
		}
		
		/// <summary>
		/// Up to 100 characters. No address format is checked, so the value is stored as given.
		/// </summary>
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
					this.On_VC_EmailChanging(value);
					this.SendPropertyChanging();
					this._VC_Email = value;
					this.SendPropertyChanged("VC_Email");
					this.On_VC_EmailChanged();
				}
			}
		}
		
		/// <summary>
		/// A text column of up to 1000 characters. Compared with the other string columns it allows
		/// a long free-form value.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Primery_Service_Provider", DbType="VarChar(1000)")]
		public string VC_Primery_Service_Provider
		{
			get
			{
				return this._VC_Primery_Service_Provider;
			}
			set
			{
				if ((this._VC_Primery_Service_Provider != value))
				{
					this.On_VC_Primery_Service_ProviderChanging(value);
					this.SendPropertyChanging();
					this._VC_Primery_Service_Provider = value;
					this.SendPropertyChanged("VC_Primery_Service_Provider");
					this.On_VC_Primery_Service_ProviderChanged();
				}
			}
		}
		
		/// <summary>
		/// Text of up to 50 characters. Nothing in this class fills the created or modified fields
		/// automatically, so callers must set them before submitting if they are wanted.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_CreatedBy_IDF", DbType="VarChar(50)")]
		public string VC_CreatedBy_IDF
		{
			get
			{
				return this._VC_CreatedBy_IDF;
			}
			set
			{
				if ((this._VC_CreatedBy_IDF != value))
				{
					this.On_VC_CreatedBy_IDFChanging(value);
					this.SendPropertyChanging();
					this._VC_CreatedBy_IDF = value;
					this.SendPropertyChanged("VC_CreatedBy_IDF");
					this.On_VC_CreatedBy_IDFChanged();
				}
			}
		}
		
		/// <summary>
		/// Also SmallDateTime, so a creation time keeps minute precision only. Two edits within the
		/// same minute store the same value.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SD_Created_ON", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SD_Created_ON
		{
			get
			{
				return this._SD_Created_ON;
			}
			set
			{
				if ((this._SD_Created_ON != value))
				{
					this.On_SD_Created_ONChanging(value);
					this.SendPropertyChanging();
					this._SD_Created_ON = value;
					this.SendPropertyChanged("SD_Created_ON");
					this.On_SD_Created_ONChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_ModifiedBy_IDF", DbType="VarChar(50)")]
		public string VC_ModifiedBy_IDF
		{
			get
			{
				return this._VC_ModifiedBy_IDF;
			}
			set
			{
				if ((this._VC_ModifiedBy_IDF != value))
				{
					this.On_VC_ModifiedBy_IDFChanging(value);
					this.SendPropertyChanging();
					this._VC_ModifiedBy_IDF = value;
					this.SendPropertyChanged("VC_ModifiedBy_IDF");
					this.On_VC_ModifiedBy_IDFChanged();
				}
			}
		}
		
		/// <summary>
		/// Like the creation stamp, this date is nullable and SmallDateTime. Setting it to the
		/// stored value, down to the tick, raises no events, so re-stamping an unchanged time
		/// triggers no update.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Modified_ON", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Modified_ON
		{
			get
			{
				return this._SDT_Modified_ON;
			}
			set
			{
				if ((this._SDT_Modified_ON != value))
				{
					this.On_SDT_Modified_ONChanging(value);
					this.SendPropertyChanging();
					this._SDT_Modified_ON = value;
					this.SendPropertyChanged("SDT_Modified_ON");
					this.On_SDT_Modified_ONChanged();
				}
			}
		}
		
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
					this.On_B_Is_DeletedChanging(value);
					this.SendPropertyChanging();
					this._B_Is_Deleted = value;
					this.SendPropertyChanged("B_Is_Deleted");
					this.On_B_Is_DeletedChanged();
				}
			}
		}
		
		/// <summary>
		/// Decimal(18,0) holds up to 18 whole digits with no fraction. The setter accepts any
		/// decimal, so 3.5m passes here and is resolved only by the database.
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
					this.On_N_Client_IDFChanging(value);
					this.SendPropertyChanging();
					this._N_Client_IDF = value;
					this.SendPropertyChanged("N_Client_IDF");
					this.On_N_Client_IDFChanged();
				}
			}
		}
		
		/// <summary>
		/// Up to 100 characters. Nothing here makes chart numbers unique; any such rule lives
		/// outside this class.
		/// </summary>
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
					this.On_VC_Chart_NumberChanging(value);
					this.SendPropertyChanging();
					this._VC_Chart_Number = value;
					this.SendPropertyChanged("VC_Chart_Number");
					this.On_VC_Chart_NumberChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Coverage_Status", DbType="VarChar(50)")]
		public string VC_Coverage_Status
		{
			get
			{
				return this._VC_Coverage_Status;
			}
			set
			{
				if ((this._VC_Coverage_Status != value))
				{
					this.On_VC_Coverage_StatusChanging(value);
					this.SendPropertyChanging();
					this._VC_Coverage_Status = value;
					this.SendPropertyChanged("VC_Coverage_Status");
					this.On_VC_Coverage_StatusChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_School_Name", DbType="VarChar(100)")]
		public string VC_School_Name
		{
			get
			{
				return this._VC_School_Name;
			}
			set
			{
				if ((this._VC_School_Name != value))
				{
					this.On_VC_School_NameChanging(value);
					this.SendPropertyChanging();
					this._VC_School_Name = value;
					this.SendPropertyChanged("VC_School_Name");
					this.On_VC_School_NameChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Type", DbType="VarChar(50)")]
		public string VC_Type
		{
			get
			{
				return this._VC_Type;
			}
			set
			{
				if ((this._VC_Type != value))
				{
					this.On_VC_TypeChanging(value);
					this.SendPropertyChanging();
					this._VC_Type = value;
					this.SendPropertyChanged("VC_Type");
					this.On_VC_TypeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Subscriber_Relationship", DbType="VarChar(50)")]
		public string VC_Subscriber_Relationship
		{
			get
			{
				return this._VC_Subscriber_Relationship;
			}
			set
			{
				if ((this._VC_Subscriber_Relationship != value))
				{
					this.On_VC_Subscriber_RelationshipChanging(value);
					this.SendPropertyChanging();
					this._VC_Subscriber_Relationship = value;
					this.SendPropertyChanged("VC_Subscriber_Relationship");
					this.On_VC_Subscriber_RelationshipChanged();
				}
			}
		}
		
		/// <summary>
		/// A nullable number with no association attribute, so the mapper treats it as a plain
		/// value and no navigation property exposes the row it names.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Subscriber_ID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Subscriber_ID
		{
			get
			{
				return this._N_Subscriber_ID;
			}
			set
			{
				if ((this._N_Subscriber_ID != value))
				{
					this.On_N_Subscriber_IDChanging(value);
					this.SendPropertyChanging();
					this._N_Subscriber_ID = value;
					this.SendPropertyChanged("N_Subscriber_ID");
					this.On_N_Subscriber_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Guardian_Relationship", DbType="VarChar(50)")]
		public string VC_Guardian_Relationship
		{
			get
			{
				return this._VC_Guardian_Relationship;
			}
			set
			{
				if ((this._VC_Guardian_Relationship != value))
				{
					this.On_VC_Guardian_RelationshipChanging(value);
					this.SendPropertyChanging();
					this._VC_Guardian_Relationship = value;
					this.SendPropertyChanged("VC_Guardian_Relationship");
					this.On_VC_Guardian_RelationshipChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Guardian_ID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Guardian_ID
		{
			get
			{
				return this._N_Guardian_ID;
			}
			set
			{
				if ((this._N_Guardian_ID != value))
				{
					this.On_N_Guardian_IDChanging(value);
					this.SendPropertyChanging();
					this._N_Guardian_ID = value;
					this.SendPropertyChanged("N_Guardian_ID");
					this.On_N_Guardian_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Signature_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Signature_Date
		{
			get
			{
				return this._SDT_Signature_Date;
			}
			set
			{
				if ((this._SDT_Signature_Date != value))
				{
					this.On_SDT_Signature_DateChanging(value);
					this.SendPropertyChanging();
					this._SDT_Signature_Date = value;
					this.SendPropertyChanged("SDT_Signature_Date");
					this.On_SDT_Signature_DateChanged();
				}
			}
		}
		
		/// <summary>
		/// The second subscriber pair mirrors the first. Relationship text and ID are set
		/// separately, and nothing here keeps them consistent with each other.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Subscriber_Relationship2", DbType="VarChar(50)")]
		public string VC_Subscriber_Relationship2
		{
			get
			{
				return this._VC_Subscriber_Relationship2;
			}
			set
			{
				if ((this._VC_Subscriber_Relationship2 != value))
				{
					this.On_VC_Subscriber_Relationship2Changing(value);
					this.SendPropertyChanging();
					this._VC_Subscriber_Relationship2 = value;
					this.SendPropertyChanged("VC_Subscriber_Relationship2");
					this.On_VC_Subscriber_Relationship2Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Subscriber_ID2", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Subscriber_ID2
		{
			get
			{
				return this._N_Subscriber_ID2;
			}
			set
			{
				if ((this._N_Subscriber_ID2 != value))
				{
					this.On_N_Subscriber_ID2Changing(value);
					this.SendPropertyChanging();
					this._N_Subscriber_ID2 = value;
					this.SendPropertyChanged("N_Subscriber_ID2");
					this.On_N_Subscriber_ID2Changed();
				}
			}
		}
		
		/// <summary>
		/// Text of up to 50 characters, saved like any other column. Setting it raises the same
		/// events and marks the row as changed.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Session_User", DbType="VarChar(50)")]
		public string VC_Session_User
		{
			get
			{
				return this._VC_Session_User;
			}
			set
			{
				if ((this._VC_Session_User != value))
				{
					this.On_VC_Session_UserChanging(value);
					this.SendPropertyChanging();
					this._VC_Session_User = value;
					this.SendPropertyChanged("VC_Session_User");
					this.On_VC_Session_UserChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Edit", DbType="VarChar(3)")]
		public string B_Is_Edit
		{
			get
			{
				return this._B_Is_Edit;
			}
			set
			{
				if ((this._B_Is_Edit != value))
				{
					this.On_B_Is_EditChanging(value);
					this.SendPropertyChanging();
					this._B_Is_Edit = value;
					this.SendPropertyChanged("B_Is_Edit");
					this.On_B_Is_EditChanged();
				}
			}
		}
		
		/// <summary>
		/// A non-nullable bool, so the != check is a plain bool comparison. Toggling from false to
		/// true fires both events once.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_InActive", DbType="Bit NOT NULL")]
		public bool B_Is_InActive
		{
			get
			{
				return this._B_Is_InActive;
			}
			set
			{
				if ((this._B_Is_InActive != value))
				{
					this.On_B_Is_InActiveChanging(value);
					this.SendPropertyChanging();
					this._B_Is_InActive = value;
					this.SendPropertyChanged("B_Is_InActive");
					this.On_B_Is_InActiveChanged();
				}
			}
		}
		
		/// <summary>
		/// This ID and the race, language and relationship IDs that follow are nullable
		/// Decimal(18,0) values with no association attribute. The mapper stores the numbers but
		/// loads no related rows.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EthnicityID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> EthnicityID
		{
			get
			{
				return this._EthnicityID;
			}
			set
			{
				if ((this._EthnicityID != value))
				{
					this.On_EthnicityIDChanging(value);
					this.SendPropertyChanging();
					this._EthnicityID = value;
					this.SendPropertyChanged("EthnicityID");
					this.On_EthnicityIDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_RaceID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> RaceID
		{
			get
			{
				return this._RaceID;
			}
			set
			{
				if ((this._RaceID != value))
				{
					this.On_RaceIDChanging(value);
					this.SendPropertyChanging();
					this._RaceID = value;
					this.SendPropertyChanged("RaceID");
					this.On_RaceIDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_LanguageID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> LanguageID
		{
			get
			{
				return this._LanguageID;
			}
			set
			{
				if ((this._LanguageID != value))
				{
					this.On_LanguageIDChanging(value);
					this.SendPropertyChanging();
					this._LanguageID = value;
					this.SendPropertyChanged("LanguageID");
					this.On_LanguageIDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_RelationShipID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> RelationShipID
		{
			get
			{
				return this._RelationShipID;
			}
			set
			{
				if ((this._RelationShipID != value))
				{
					this.On_RelationShipIDChanging(value);
					this.SendPropertyChanging();
					this._RelationShipID = value;
					this.SendPropertyChanged("RelationShipID");
					this.On_RelationShipIDChanged();
				}
			}
		}
		
		/// <summary>
		/// A nullable bit, so, as with B_Is_Deleted, code that tests it has to decide how null is
		/// treated.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Ixtavio", DbType="Bit")]
		public System.Nullable<bool> B_Is_Ixtavio
		{
			get
			{
				return this._B_Is_Ixtavio;
			}
			set
			{
				if ((this._B_Is_Ixtavio != value))
				{
					this.On_B_Is_IxtavioChanging(value);
					this.SendPropertyChanging();
					this._B_Is_Ixtavio = value;
					this.SendPropertyChanged("B_Is_Ixtavio");
					this.On_B_Is_IxtavioChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Present_Status", DbType="VarChar(50)")]
		public string VC_Present_Status
		{
			get
			{
				return this._VC_Present_Status;
			}
			set
			{
				if ((this._VC_Present_Status != value))
				{
					this.On_VC_Present_StatusChanging(value);
					this.SendPropertyChanging();
					this._VC_Present_Status = value;
					this.SendPropertyChanged("VC_Present_Status");
					this.On_VC_Present_StatusChanged();
				}
			}
		}
		
		/// <summary>
		/// Nullable, so a null balance differs from 0.00m. Going from null to 0m fires the events
		/// and is written as a change.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CoPayBalance", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> CoPayBalance
		{
			get
			{
				return this._CoPayBalance;
			}
			set
			{
				if ((this._CoPayBalance != value))
				{
					this.On_CoPayBalanceChanging(value);
					this.SendPropertyChanging();
					this._CoPayBalance = value;
					this.SendPropertyChanged("CoPayBalance");
					this.On_CoPayBalanceChanged();
				}
			}
		}
		
		/// <summary>
		/// Same type and column shape as CoPayBalance. Both balances are stored as given; nothing
		/// here computes or reconciles them.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_OtherBalance", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> OtherBalance
		{
			get
			{
				return this._OtherBalance;
			}
			set
			{
				if ((this._OtherBalance != value))
				{
					this.On_OtherBalanceChanging(value);
					this.SendPropertyChanging();
					this._OtherBalance = value;
					this.SendPropertyChanged("OtherBalance");
					this.On_OtherBalanceChanged();
				}
			}
		}
		
		/// <summary>
		/// Unlike the other dates, this one uses DateTime, which covers 1753 onward at about 3 ms
		/// precision. Earlier dates fail on submit, and milliseconds may shift slightly on reload.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Migration_Date", DbType="DateTime")]
		public System.Nullable<System.DateTime> SDT_Migration_Date
		{
			get
			{
				return this._SDT_Migration_Date;
			}
			set
			{
				if ((this._SDT_Migration_Date != value))
				{
					this.On_SDT_Migration_DateChanging(value);
					this.SendPropertyChanging();
					this._SDT_Migration_Date = value;
					this.SendPropertyChanged("SDT_Migration_Date");
					this.On_SDT_Migration_DateChanged();
				}
			}
		}
		
		/// <summary>
		/// Text of up to 100 characters, tracked and saved like the other string columns.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SkypeID", DbType="VarChar(100)")]
		public string SkypeID
		{
			get
			{
				return this._SkypeID;
			}
			set
			{
				if ((this._SkypeID != value))
				{
					this.On_SkypeIDChanging(value);
					this.SendPropertyChanging();
					this._SkypeID = value;
					this.SendPropertyChanged("SkypeID");
					this.On_SkypeIDChanged();
				}
			}
		}
		
		/// <summary>
		/// Text of up to 100 characters. It is a scalar column and is separate from the PCP child
		/// rows exposed by tbl_Patient_PCP_Infos.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_PCPName", DbType="Varchar(100)")]
		public string VC_PCPName
		{
			get
			{
				return this._VC_PCPName;
			}
			set
			{
				if ((this._VC_PCPName != value))
				{
					this.On_VC_PCPNameChanging(value);
					this.SendPropertyChanging();
					this._VC_PCPName = value;
					this.SendPropertyChanged("VC_PCPName");
					this.On_VC_PCPNameChanged();
				}
			}
		}
		
		/// <summary>
		/// Links N_Patient_ID to the child's PatientID. For an object attached to a DataContext
		/// with deferred loading, the children are queried the first time the set is enumerated.
		/// </summary>
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_Patient_tbl_HH_Appointment", Storage="_tbl_HH_Appointments", ThisKey="N_Patient_ID", OtherKey="PatientID")]
		public EntitySet<tbl_HH_Appointment> tbl_HH_Appointments
		{
			get
			{
				return this._tbl_HH_Appointments;
			}
			set
			{
				// Assign replaces the set's contents with the given sequence. Removed items pass
				// through the detach callback and added ones through attach, so the children's
				// back references follow.
				this._tbl_HH_Appointments.Assign(value);
			}
		}

		/// <summary>
		/// Copay history rows also join on PatientID. The remaining child tables use N_Patient_IDF
		/// as their foreign key.
		/// </summary>
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_Patient_tbl_HH_Copay_History", Storage="_tbl_HH_Copay_Histories", ThisKey="N_Patient_ID", OtherKey="PatientID")]
		public EntitySet<tbl_HH_Copay_History> tbl_HH_Copay_Histories
		{
			get
			{
				return this._tbl_HH_Copay_Histories;
			}
			set
			{
				this._tbl_HH_Copay_Histories.Assign(value);
			}
		}

		/// <summary>
		/// Joins on N_Patient_IDF in the contact table. The key on the child side is named
		/// differently here than for appointments, so queries written by hand must use the right
		/// one.
		/// </summary>
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_Patient_tbl_Patient_Emergency_Contact_Person", Storage="_tbl_Patient_Emergency_Contact_Persons", ThisKey="N_Patient_ID", OtherKey="N_Patient_IDF")]
		public EntitySet<tbl_Patient_Emergency_Contact_Person> tbl_Patient_Emergency_Contact_Persons
		{
			get
			{
				return this._tbl_Patient_Emergency_Contact_Persons;
			}
			set
			{
				this._tbl_Patient_Emergency_Contact_Persons.Assign(value);
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_Patient_tbl_Patient_Employer_Detail", Storage="_tbl_Patient_Employer_Details", ThisKey="N_Patient_ID", OtherKey="N_Patient_IDF")]
		public EntitySet<tbl_Patient_Employer_Detail> tbl_Patient_Employer_Details
		{
			get
			{
				return this._tbl_Patient_Employer_Details;
			}
			set
			{
				this._tbl_Patient_Employer_Details.Assign(value);
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_Patient_tbl_Patient_Image_Attachment", Storage="_tbl_Patient_Image_Attachments", ThisKey="N_Patient_ID", OtherKey="N_Patient_IDF")]
		public EntitySet<tbl_Patient_Image_Attachment> tbl_Patient_Image_Attachments
		{
			get
			{
				return this._tbl_Patient_Image_Attachments;
			}
			set
			{
				this._tbl_Patient_Image_Attachments.Assign(value);
			}
		}
		
		/// <summary>
		/// Insurance rows keyed on N_Patient_IDF. Replacing them through the setter detaches every
		/// old row from this patient before the new ones are attached.
		/// </summary>
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_Patient_tbl_Patient_Insurance_Info", Storage="_tbl_Patient_Insurance_Infos", ThisKey="N_Patient_ID", OtherKey="N_Patient_IDF")]
		public EntitySet<tbl_Patient_Insurance_Info> tbl_Patient_Insurance_Infos
		{
			get
			{
				return this._tbl_Patient_Insurance_Infos;
			}
			set
			{
				this._tbl_Patient_Insurance_Infos.Assign(value);
			}
		}

		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_Patient_tbl_Patient_Other_Provider_Info", Storage="_tbl_Patient_Other_Provider_Infos", ThisKey="N_Patient_ID", OtherKey="N_Patient_IDF")]
		public EntitySet<tbl_Patient_Other_Provider_Info> tbl_Patient_Other_Provider_Infos
		{
			get
			{
				return this._tbl_Patient_Other_Provider_Infos;
			}
			set
			{
				this._tbl_Patient_Other_Provider_Infos.Assign(value);
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_Patient_tbl_Patient_PCP_Info", Storage="_tbl_Patient_PCP_Infos", ThisKey="N_Patient_ID", OtherKey="N_Patient_IDF")]
		public EntitySet<tbl_Patient_PCP_Info> tbl_Patient_PCP_Infos
		{
			get
			{
				return this._tbl_Patient_PCP_Infos;
			}
			set
			{
				this._tbl_Patient_PCP_Infos.Assign(value);
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_Patient_tbl_Patient_Subscriber_Info", Storage="_tbl_Patient_Subscriber_Infos", ThisKey="N_Patient_ID", OtherKey="N_Patient_IDF")]
		public EntitySet<tbl_Patient_Subscriber_Info> tbl_Patient_Subscriber_Infos
		{
			get
			{
				return this._tbl_Patient_Subscriber_Infos;
			}
			set
			{
				this._tbl_Patient_Subscriber_Infos.Assign(value);
			}
		}

        /// <summary>
        /// The last association also joins N_Patient_ID to N_Patient_IDF. Its setter and callbacks
        /// work the same way as those of the other nine sets.
        /// </summary>
        [global::System.Data.Linq.Mapping.AssociationAttribute(Name = "tbl_Patient_tbl_Appointments_Patient_Insurance_Info", Storage = "_tbl_Appointments_Patient_Insurance_Infos", ThisKey = "N_Patient_ID", OtherKey = "N_Patient_IDF")]
        public EntitySet<tbl_Appointments_Patient_Insurance_Info> tbl_Appointments_Patient_Insurance_Infos
        {
            get
            {
                return this._tbl_Appointments_Patient_Insurance_Infos;
            }
            set
            {
                this._tbl_Appointments_Patient_Insurance_Infos.Assign(value);
            }
        }

		/// <summary>
		/// A DataContext tracking this object subscribes here so it can copy the original values
		/// before the first edit.
		/// </summary>
		public event PropertyChangingEventHandler PropertyChanging;
		
		/// <summary>
		/// Raised after a field has been stored, with the property name. Bound views use it to
		/// refresh.
		/// </summary>
		public event PropertyChangedEventHandler PropertyChanged;
		
		/// <summary>
		/// Virtual, so a subclass can change how the notice is raised. Every scalar setter and
		/// every attach or detach callback goes through this method.
		/// </summary>
		protected virtual void SendPropertyChanging()
		{
			// With no subscriber nothing is raised. An object not attached to any context or
			// listener skips the notice entirely.
			if ((this.PropertyChanging != null))
			{
				this.PropertyChanging(this, emptyChangingEventArgs);
			}
		}
		
		protected virtual void SendPropertyChanged(String propertyName)
		{
			if ((this.PropertyChanged != null))
			{
				// Unlike the changing notice, each call allocates new args that carry the property
				// name.
				this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
			}
		}
		
		/// <summary>
		/// Raises PropertyChanging first so the tracker treats this patient as possibly modified.
		/// It then points the new child's tbl_Patient at this patient, which keeps both sides of
		/// the link the same in memory.
		/// </summary>
		private void attach_tbl_HH_Appointments(tbl_HH_Appointment entity)
		{
			this.SendPropertyChanging();
			entity.tbl_Patient = this;
		}
		
		/// <summary>
		/// Called when an appointment leaves the set. It clears that appointment's back reference,
		/// after which the child refers to no patient in memory.
		/// </summary>
		private void detach_tbl_HH_Appointments(tbl_HH_Appointment entity)
		{
			this.SendPropertyChanging();
			entity.tbl_Patient = null;
		}

		/// <summary>
		/// Adding a copay history row to the set makes this patient its tbl_Patient, after the
		/// changing notice.
		/// </summary>
		private void attach_tbl_HH_Copay_Histories(tbl_HH_Copay_History entity)
		{
			this.SendPropertyChanging();
			entity.tbl_Patient = this;
		}
		
		/// <summary>
		/// Removing a copay row from the set clears its tbl_Patient.
		/// </summary>
		private void detach_tbl_HH_Copay_Histories(tbl_HH_Copay_History entity)
		{
			this.SendPropertyChanging();
			entity.tbl_Patient = null;
		}
		
		/// <summary>
		/// Adds an emergency contact by notifying first and then linking the contact back to this
		/// patient.
		/// </summary>
		private void attach_tbl_Patient_Emergency_Contact_Persons(tbl_Patient_Emergency_Contact_Person entity)
		{
			this.SendPropertyChanging();
			entity.tbl_Patient = this;
		}
		
		/// <summary>
		/// Clears the contact's link when it is removed from the set.
		/// </summary>
		private void detach_tbl_Patient_Emergency_Contact_Persons(tbl_Patient_Emergency_Contact_Person entity)
		{
			this.SendPropertyChanging();
			entity.tbl_Patient = null;
		}
		
		/// <summary>
		/// Links an employer detail row to this patient when it joins the set.
		/// </summary>
		private void attach_tbl_Patient_Employer_Details(tbl_Patient_Employer_Detail entity)
		{
			this.SendPropertyChanging();
			entity.tbl_Patient = this;
		}
		
		/// <summary>
		/// Clears the employer detail row's link to this patient.
		/// </summary>
		private void detach_tbl_Patient_Employer_Details(tbl_Patient_Employer_Detail entity)
		{
			this.SendPropertyChanging();
			entity.tbl_Patient = null;
		}
		
		/// <summary>
		/// Links an image attachment to this patient as it is added.
		/// </summary>
		private void attach_tbl_Patient_Image_Attachments(tbl_Patient_Image_Attachment entity)
		{
			this.SendPropertyChanging();
			entity.tbl_Patient = this;
		}
		
		/// <summary>
		/// Clears the attachment's back reference on removal.
		/// </summary>
		private void detach_tbl_Patient_Image_Attachments(tbl_Patient_Image_Attachment entity)
		{
			this.SendPropertyChanging();
			entity.tbl_Patient = null;
		}
		
		/// <summary>
		/// Links an insurance row back to this patient. Assign reaches this for each new item.
		/// </summary>
		private void attach_tbl_Patient_Insurance_Infos(tbl_Patient_Insurance_Info entity)
		{
			this.SendPropertyChanging();
			entity.tbl_Patient = this;
		}
		
		/// <summary>
		/// Runs for each insurance row that Assign or Remove takes out, and clears its tbl_Patient.
		/// </summary>
		private void detach_tbl_Patient_Insurance_Infos(tbl_Patient_Insurance_Info entity)
		{
			this.SendPropertyChanging();
			entity.tbl_Patient = null;
		}

		/// <summary>
		/// Links an other-provider row to this patient.
		/// </summary>
		private void attach_tbl_Patient_Other_Provider_Infos(tbl_Patient_Other_Provider_Info entity)
		{
			this.SendPropertyChanging();
			entity.tbl_Patient = this;
		}
		
		/// <summary>
		/// Clears an other-provider row's back reference.
		/// </summary>
		private void detach_tbl_Patient_Other_Provider_Infos(tbl_Patient_Other_Provider_Info entity)
		{
			this.SendPropertyChanging();
			entity.tbl_Patient = null;
		}
		
		/// <summary>
		/// Links a PCP row to this patient.
		/// </summary>
		private void attach_tbl_Patient_PCP_Infos(tbl_Patient_PCP_Info entity)
		{
			this.SendPropertyChanging();
			entity.tbl_Patient = this;
		}
		
		/// <summary>
		/// Clears a PCP row's back reference.
		/// </summary>
		private void detach_tbl_Patient_PCP_Infos(tbl_Patient_PCP_Info entity)
		{
			this.SendPropertyChanging();
			entity.tbl_Patient = null;
		}
		
		/// <summary>
		/// Links a subscriber row to this patient.
		/// </summary>
		private void attach_tbl_Patient_Subscriber_Infos(tbl_Patient_Subscriber_Info entity)
		{
			this.SendPropertyChanging();
			entity.tbl_Patient = this;
		}
		
		/// <summary>
		/// Clears a subscriber row's back reference.
		/// </summary>
		private void detach_tbl_Patient_Subscriber_Infos(tbl_Patient_Subscriber_Info entity)
		{
			this.SendPropertyChanging();
			entity.tbl_Patient = null;
		}

		/// <summary>
		/// Links an appointment insurance row to this patient. The notice comes before the link, as
		/// in every other attach.
		/// </summary>
		private void attach_tbl_Appointments_Patient_Insurance_Infos(tbl_Appointments_Patient_Insurance_Info entity)
        {
            this.SendPropertyChanging();
            entity.tbl_Patient = this;
        }

        /// <summary>
        /// Clears an appointment insurance row's link when it is removed from the set.
        /// </summary>
        private void detach_tbl_Appointments_Patient_Insurance_Infos(tbl_Appointments_Patient_Insurance_Info entity)
        {
            this.SendPropertyChanging();
            entity.tbl_Patient = null;
        }
    }
}
#pragma warning restore 1591
