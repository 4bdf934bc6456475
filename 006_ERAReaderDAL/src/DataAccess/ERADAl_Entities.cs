/*
 * Maps two SQL Server tables, dbo.tbl_ClaimReceiverLog and dbo.tbl_Client, to entity classes that
 * LINQ to SQL fills from query results and writes back on SubmitChanges. Each class pairs private
 * storage fields with public properties, and the Column attributes point LINQ to SQL at those
 * fields, so loading rows and syncing generated keys skip the setters. Code that assigns a
 * property goes through its setter, which raises PropertyChanging before the field changes and
 * PropertyChanged after, and does so only when the new value differs. The LINQ to SQL change
 * tracker listens to PropertyChanging to copy an entity's original values just before its first
 * edit, which is why that order matters. The two classes share no state; each holds its own static
 * event-args instance.
 */
namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;

	/// <summary>
	/// Binds the class to dbo.tbl_ClaimReceiverLog, so a DataContext's
	/// GetTable&lt;tbl_ClaimReceiverLog&gt;() queries and inserts against that table using the
	/// column mappings below.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_ClaimReceiverLog")]
	public class tbl_ClaimReceiverLog : INotifyPropertyChanging, INotifyPropertyChanged
	{
		/// <summary>
		/// One args object with an empty property name, reused by every setter of this class before
		/// a change; the empty name says some property is about to change without naming it, and
		/// reusing the one instance means no allocation per assignment.
		/// </summary>
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		/// <summary>
		/// Backing field for the identity key; on a new instance it stays 0 until an insert is
		/// submitted and the database value is synced back into it.
		/// </summary>
		private decimal _ClaimReceiverLogID;
		private System.Nullable<decimal> _SubWorkOrderID;
		private System.Nullable<decimal> _PatientID;
		private System.Nullable<bool> _SigninSheet;
		private System.Nullable<bool> _Package;
		private System.Nullable<System.DateTime> _Created_On;
		private System.Nullable<System.DateTime> _Modified_On;
		private System.Nullable<decimal> _Created_By;
		private System.Nullable<decimal> _Modified_By;
		/// <summary>
		/// Parameterless constructor lets LINQ to SQL create instances while reading rows; it sets
		/// nothing, so the key starts at 0 and each nullable column at null.
		/// </summary>
		public tbl_ClaimReceiverLog()
		{
		}
		/// <summary>
		/// Identity primary key: IsDbGenerated keeps the value out of INSERT statements, and
		/// AutoSync.OnInsert makes LINQ to SQL read the new identity back after the insert and
		/// write it straight into _ClaimReceiverLogID through Storage, so no change events fire for
		/// that write. Decimal(18,0) has scale 0, so the column holds whole numbers.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ClaimReceiverLogID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal ClaimReceiverLogID
		{
			get
			{
				return this._ClaimReceiverLogID;
			}
			set
			{
				// The inequality test means assigning the value already held raises no events, so
				// a listener sees no edit; for example, setting 42 when the field holds 42 does
				// nothing.
				if ((this._ClaimReceiverLogID != value))
				{
					// Raised before the assignment so a listener such as the LINQ to SQL change
					// tracker can still read the old value and keep it as the original; moving
					// this after the assignment would record the new value as the original.
					this.SendPropertyChanging();
					this._ClaimReceiverLogID = value;
					// The string must match the property name exactly, because handlers such as
					// data bindings look the property up by this name.
					this.SendPropertyChanged("ClaimReceiverLogID");
				}
			}
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SubWorkOrderID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> SubWorkOrderID
		{
			get
			{
				return this._SubWorkOrderID;
			}
			set
			{
				// Lifted != on Nullable<decimal>: null against null counts as equal and raises
				// nothing, null against 5 counts as different, and 5 against 5.0 counts as equal
				// because decimal comparison is numeric and ignores trailing zeros.
				if ((this._SubWorkOrderID != value))
				{
					this.SendPropertyChanging();
					this._SubWorkOrderID = value;
					this.SendPropertyChanged("SubWorkOrderID");
				}
			}
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PatientID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> PatientID
		{
			get
			{
				return this._PatientID;
			}
			set
			{
				if ((this._PatientID != value))
				{
					this.SendPropertyChanging();
					this._PatientID = value;
					this.SendPropertyChanged("PatientID");
				}
			}
		}
		/// <summary>
		/// Bit column mapped to bool?, so three states are kept: null, true and false; changing
		/// null to false counts as a change and raises both events.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SigninSheet", DbType="Bit")]
		public System.Nullable<bool> SigninSheet
		{
			get
			{
				return this._SigninSheet;
			}
			set
			{
				if ((this._SigninSheet != value))
				{
					this.SendPropertyChanging();
					this._SigninSheet = value;
					this.SendPropertyChanged("SigninSheet");
				}
			}
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Package", DbType="Bit")]
		public System.Nullable<bool> Package
		{
			get
			{
				return this._Package;
			}
			set
			{
				if ((this._Package != value))
				{
					this.SendPropertyChanging();
					this._Package = value;
					this.SendPropertyChanged("Package");
				}
			}
		}
		/// <summary>
		/// A DateTime column here, unlike the SmallDateTime columns of tbl_Client, so seconds and
		/// fractions are kept rather than rounded to the minute.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Created_On", DbType="DateTime")]
		public System.Nullable<System.DateTime> Created_On
		{
			get
			{
				return this._Created_On;
			}
			set
			{
				if ((this._Created_On != value))
				{
					this.SendPropertyChanging();
					this._Created_On = value;
					this.SendPropertyChanged("Created_On");
				}
			}
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Modified_On", DbType="DateTime")]
		public System.Nullable<System.DateTime> Modified_On
		{
			get
			{
				return this._Modified_On;
			}
			set
			{
				if ((this._Modified_On != value))
				{
					this.SendPropertyChanging();
					this._Modified_On = value;
					this.SendPropertyChanged("Modified_On");
				}
			}
		}
		/// <summary>
		/// The creator is typed Decimal(18,0) here, whereas tbl_Client holds its creator and
		/// modifier in VarChar(50) strings, so copying between the two needs a conversion.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Created_By", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> Created_By
		{
			get
			{
				return this._Created_By;
			}
			set
			{
				if ((this._Created_By != value))
				{
					this.SendPropertyChanging();
					this._Created_By = value;
					this.SendPropertyChanged("Created_By");
				}
			}
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Modified_By", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> Modified_By
		{
			get
			{
				return this._Modified_By;
			}
			set
			{
				if ((this._Modified_By != value))
				{
					this.SendPropertyChanging();
					this._Modified_By = value;
					this.SendPropertyChanged("Modified_By");
				}
			}
		}
		/// <summary>
		/// Both events stay null until a handler subscribes; LINQ to SQL subscribes to
		/// PropertyChanging on the entities it tracks.
		/// </summary>
		public event PropertyChangingEventHandler PropertyChanging;
		public event PropertyChangedEventHandler PropertyChanged;
		/// <summary>
		/// Virtual so a subclass can intercept the notification; the null check skips raising when
		/// no handler is attached, which also keeps setters usable on instances that nothing
		/// observes.
		/// </summary>
		protected virtual void SendPropertyChanging()
		{
			if ((this.PropertyChanging != null))
			{
				this.PropertyChanging(this, emptyChangingEventArgs);
			}
		}
		/// <summary>
		/// Unlike the changing event, this builds new args on each call so the specific property
		/// name reaches handlers.
		/// </summary>
		protected virtual void SendPropertyChanged(String propertyName)
		{
			if ((this.PropertyChanged != null))
			{
				this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
			}
		}
	}

	/// <summary>
	/// Binds tbl_Client to dbo.tbl_Client; its members follow the same storage-field and
	/// notification pattern as tbl_ClaimReceiverLog, with most columns mapped as VarChar strings.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Client")]
	public class tbl_Client : INotifyPropertyChanging, INotifyPropertyChanged
	{
		/// <summary>
		/// A separate static instance from the one in tbl_ClaimReceiverLog; static fields belong to
		/// their own class, so the two entity types share nothing.
		/// </summary>
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		private decimal _N_Client_ID;
		private string _VC_Client_Name;
		private string _VC_DBA;
		private System.Nullable<decimal> _N_Ind_Code_IDF;
		private string _VC_Entity_Type;
		private string _VC_Speciality_Taxonomy;
		private string _VC_Address_1;
		private string _VC_Address_2;
		private string _VC_Country;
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
		private System.Nullable<bool> _B_Is_Chart_Auto;
		private string _VC_NPI;
		private string _VC_Tax_ID;
		private string _VC_CLIA;
		private string _VC_AX_Client_ID;
		private string _VC_Service_Code;
		private string _VC_Healing_Classification;
		private string _VC_System_Name;
		private string _VC_MAC_ID;
		private string _VC_CreatedBy_IDF;
		private System.Nullable<System.DateTime> _SD_Created_ON;
		private string _VC_ModifiedBy_IDF;
		private System.Nullable<System.DateTime> _SDT_Modified_ON;
		private string _VC_Client_Note;
		private string _VC_UID;
		private string _VC_PWD;
		private System.Nullable<bool> _B_Is_Deleted;
		private System.Nullable<System.DateTime> _SDT_Register_ON;
		private string _VC_SQuestion;
		private string _VC_SAnswer;
		/// <summary>
		/// Sets nothing, so every string and nullable field starts as null; the string columns
		/// carry no NOT NULL in their DbType, so a null left here is written as NULL on insert.
		/// </summary>
		public tbl_Client()
		{
		}
		/// <summary>
		/// Same identity pattern as ClaimReceiverLogID: left out of inserts and filled from the
		/// database after SubmitChanges through the _N_Client_ID field.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Client_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_Client_ID
		{
			get
			{
				return this._N_Client_ID;
			}
			set
			{
				if ((this._N_Client_ID != value))
				{
					this.SendPropertyChanging();
					this._N_Client_ID = value;
					this.SendPropertyChanged("N_Client_ID");
				}
			}
		}
		/// <summary>
		/// String setters compare with string !=, which compares content ordinally: replacing "abc"
		/// with a separately built "abc" raises nothing, while "ABC" raises both events. The
		/// VarChar(5000) length is not checked in the setter.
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
					this.SendPropertyChanging();
					this._VC_Client_Name = value;
					this.SendPropertyChanged("VC_Client_Name");
				}
			}
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_DBA", DbType="VarChar(50)")]
		public string VC_DBA
		{
			get
			{
				return this._VC_DBA;
			}
			set
			{
				if ((this._VC_DBA != value))
				{
					this.SendPropertyChanging();
					this._VC_DBA = value;
					this.SendPropertyChanged("VC_DBA");
				}
			}
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Ind_Code_IDF", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Ind_Code_IDF
		{
			get
			{
				return this._N_Ind_Code_IDF;
			}
			set
			{
				if ((this._N_Ind_Code_IDF != value))
				{
					this.SendPropertyChanging();
					this._N_Ind_Code_IDF = value;
					this.SendPropertyChanged("N_Ind_Code_IDF");
				}
			}
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Entity_Type", DbType="VarChar(50)")]
		public string VC_Entity_Type
		{
			get
			{
				return this._VC_Entity_Type;
			}
			set
			{
				if ((this._VC_Entity_Type != value))
				{
					this.SendPropertyChanging();
					this._VC_Entity_Type = value;
					this.SendPropertyChanged("VC_Entity_Type");
				}
			}
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Speciality_Taxonomy", DbType="VarChar(5000)")]
		public string VC_Speciality_Taxonomy
		{
			get
			{
				return this._VC_Speciality_Taxonomy;
			}
			set
			{
				if ((this._VC_Speciality_Taxonomy != value))
				{
					this.SendPropertyChanging();
					this._VC_Speciality_Taxonomy = value;
					this.SendPropertyChanged("VC_Speciality_Taxonomy");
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
					this.SendPropertyChanging();
					this._VC_Address_1 = value;
					this.SendPropertyChanged("VC_Address_1");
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
					this.SendPropertyChanging();
					this._VC_Address_2 = value;
					this.SendPropertyChanged("VC_Address_2");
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
					this.SendPropertyChanging();
					this._VC_Country = value;
					this.SendPropertyChanged("VC_Country");
				}
			}
		}
		/// <summary>
		/// VarChar(10) bounds the stored text at ten characters; the setter neither trims nor
		/// checks the value before storing it.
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
					this.SendPropertyChanging();
					this._VC_Zip_Code = value;
					this.SendPropertyChanged("VC_Zip_Code");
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
					this.SendPropertyChanging();
					this._VC_State = value;
					this.SendPropertyChanged("VC_State");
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
					this.SendPropertyChanging();
					this._VC_City = value;
					this.SendPropertyChanged("VC_City");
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
					this.SendPropertyChanging();
					this._VC_Phone1 = value;
					this.SendPropertyChanged("VC_Phone1");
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
					this.SendPropertyChanging();
					this._VC_Phone_Type1 = value;
					this.SendPropertyChanged("VC_Phone_Type1");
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
					this.SendPropertyChanging();
					this._VC_Phone2 = value;
					this.SendPropertyChanged("VC_Phone2");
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
					this.SendPropertyChanging();
					this._VC_Phone_Type2 = value;
					this.SendPropertyChanged("VC_Phone_Type2");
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
					this.SendPropertyChanging();
					this._VC_Phone3 = value;
					this.SendPropertyChanged("VC_Phone3");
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
					this.SendPropertyChanging();
					this._VC_Phone_Type3 = value;
					this.SendPropertyChanged("VC_Phone_Type3");
				}
			}
		}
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
					this.SendPropertyChanging();
					this._VC_Fax = value;
					this.SendPropertyChanged("VC_Fax");
				}
			}
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Chart_Auto", DbType="Bit")]
		public System.Nullable<bool> B_Is_Chart_Auto
		{
			get
			{
				return this._B_Is_Chart_Auto;
			}
			set
			{
				if ((this._B_Is_Chart_Auto != value))
				{
					this.SendPropertyChanging();
					this._B_Is_Chart_Auto = value;
					this.SendPropertyChanged("B_Is_Chart_Auto");
				}
			}
		}
		/// <summary>
		/// Mapped as VarChar(5000) text rather than a number, so the value is stored character for
		/// character and leading zeros are kept.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_NPI", DbType="VarChar(5000)")]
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
					this.SendPropertyChanging();
					this._VC_NPI = value;
					this.SendPropertyChanged("VC_NPI");
				}
			}
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Tax_ID", DbType="VarChar(5000)")]
		public string VC_Tax_ID
		{
			get
			{
				return this._VC_Tax_ID;
			}
			set
			{
				if ((this._VC_Tax_ID != value))
				{
					this.SendPropertyChanging();
					this._VC_Tax_ID = value;
					this.SendPropertyChanged("VC_Tax_ID");
				}
			}
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_CLIA", DbType="VarChar(5000)")]
		public string VC_CLIA
		{
			get
			{
				return this._VC_CLIA;
			}
			set
			{
				if ((this._VC_CLIA != value))
				{
					this.SendPropertyChanging();
					this._VC_CLIA = value;
					this.SendPropertyChanged("VC_CLIA");
				}
			}
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_AX_Client_ID", DbType="VarChar(50)")]
		public string VC_AX_Client_ID
		{
			get
			{
				return this._VC_AX_Client_ID;
			}
			set
			{
				if ((this._VC_AX_Client_ID != value))
				{
					this.SendPropertyChanging();
					this._VC_AX_Client_ID = value;
					this.SendPropertyChanged("VC_AX_Client_ID");
				}
			}
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Service_Code", DbType="VarChar(1000)")]
		public string VC_Service_Code
		{
			get
			{
				return this._VC_Service_Code;
			}
			set
			{
				if ((this._VC_Service_Code != value))
				{
					this.SendPropertyChanging();
					this._VC_Service_Code = value;
					this.SendPropertyChanged("VC_Service_Code");
				}
			}
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Healing_Classification", DbType="VarChar(1000)")]
		public string VC_Healing_Classification
		{
			get
			{
				return this._VC_Healing_Classification;
			}
			set
			{
				if ((this._VC_Healing_Classification != value))
				{
					this.SendPropertyChanging();
					this._VC_Healing_Classification = value;
					this.SendPropertyChanged("VC_Healing_Classification");
				}
			}
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_System_Name", DbType="VarChar(100)")]
		public string VC_System_Name
		{
			get
			{
				return this._VC_System_Name;
			}
			set
			{
				if ((this._VC_System_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_System_Name = value;
					this.SendPropertyChanged("VC_System_Name");
				}
			}
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_MAC_ID", DbType="VarChar(100)")]
		public string VC_MAC_ID
		{
			get
			{
				return this._VC_MAC_ID;
			}
			set
			{
				if ((this._VC_MAC_ID != value))
				{
					this.SendPropertyChanging();
					this._VC_MAC_ID = value;
					this.SendPropertyChanged("VC_MAC_ID");
				}
			}
		}
		/// <summary>
		/// Creator and modifier are strings in this table, so the setter's ordinal comparison
		/// treats "7" and "07" as different values and raises both events.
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
					this.SendPropertyChanging();
					this._VC_CreatedBy_IDF = value;
					this.SendPropertyChanged("VC_CreatedBy_IDF");
				}
			}
		}
		/// <summary>
		/// SmallDateTime rounds to the minute and has a narrower range than .NET DateTime, so a
		/// value set here can read back differently after a save and a fresh load, and a value such
		/// as DateTime.MinValue cannot be stored.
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
					this.SendPropertyChanging();
					this._SD_Created_ON = value;
					this.SendPropertyChanged("SD_Created_ON");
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
					this.SendPropertyChanging();
					this._VC_ModifiedBy_IDF = value;
					this.SendPropertyChanged("VC_ModifiedBy_IDF");
				}
			}
		}
		/// <summary>
		/// Same minute rounding as SD_Created_ON, so two edits within one minute can store the same
		/// modified value.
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
					this.SendPropertyChanging();
					this._SDT_Modified_ON = value;
					this.SendPropertyChanged("SDT_Modified_ON");
				}
			}
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Client_Note", DbType="VarChar(5000)")]
		public string VC_Client_Note
		{
			get
			{
				return this._VC_Client_Note;
			}
			set
			{
				if ((this._VC_Client_Note != value))
				{
					this.SendPropertyChanging();
					this._VC_Client_Note = value;
					this.SendPropertyChanged("VC_Client_Note");
				}
			}
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_UID", DbType="VarChar(50)")]
		public string VC_UID
		{
			get
			{
				return this._VC_UID;
			}
			set
			{
				if ((this._VC_UID != value))
				{
					this.SendPropertyChanging();
					this._VC_UID = value;
					this.SendPropertyChanged("VC_UID");
				}
			}
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_PWD", DbType="VarChar(1000)")]
		public string VC_PWD
		{
			get
			{
				return this._VC_PWD;
			}
			set
			{
				if ((this._VC_PWD != value))
				{
					this.SendPropertyChanging();
					this._VC_PWD = value;
					this.SendPropertyChanged("VC_PWD");
				}
			}
		}
		/// <summary>
		/// A nullable Bit like the other flags; the setter only stores and notifies, so setting it
		/// does not remove the row.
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
					this.SendPropertyChanging();
					this._B_Is_Deleted = value;
					this.SendPropertyChanged("B_Is_Deleted");
				}
			}
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Register_ON", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Register_ON
		{
			get
			{
				return this._SDT_Register_ON;
			}
			set
			{
				if ((this._SDT_Register_ON != value))
				{
					this.SendPropertyChanging();
					this._SDT_Register_ON = value;
					this.SendPropertyChanged("SDT_Register_ON");
				}
			}
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_SQuestion", DbType="VarChar(1000)")]
		public string VC_SQuestion
		{
			get
			{
				return this._VC_SQuestion;
			}
			set
			{
				if ((this._VC_SQuestion != value))
				{
					this.SendPropertyChanging();
					this._VC_SQuestion = value;
					this.SendPropertyChanged("VC_SQuestion");
				}
			}
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_SAnswer", DbType="VarChar(1000)")]
		public string VC_SAnswer
		{
			get
			{
				return this._VC_SAnswer;
			}
			set
			{
				if ((this._VC_SAnswer != value))
				{
					this.SendPropertyChanging();
					this._VC_SAnswer = value;
					this.SendPropertyChanged("VC_SAnswer");
				}
			}
		}
		/// <summary>
		/// Same event pair as in tbl_ClaimReceiverLog; LINQ to SQL hooks PropertyChanging on
		/// tracked clients to copy their originals before the first edit.
		/// </summary>
		public event PropertyChangingEventHandler PropertyChanging;
		public event PropertyChangedEventHandler PropertyChanged;
		/// <summary>
		/// Raises the shared empty-name args, so handlers cannot tell which property is about to
		/// change; only PropertyChanged carries the name.
		/// </summary>
		protected virtual void SendPropertyChanging()
		{
			if ((this.PropertyChanging != null))
			{
				this.PropertyChanging(this, emptyChangingEventArgs);
			}
		}
		/// <summary>
		/// Called after the field is assigned, so a handler that reads the property sees the new
		/// value.
		/// </summary>
		protected virtual void SendPropertyChanged(String propertyName)
		{
			if ((this.PropertyChanged != null))
			{
				this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
			}
		}
	}
}
#pragma warning restore 1591
