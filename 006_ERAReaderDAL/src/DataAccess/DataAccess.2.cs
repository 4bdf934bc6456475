/*
 * Maps five SQL Server tables to LINQ to SQL entity classes: sub-items that link a classification
 * setup to a healing classification, client contact details, client healing-hour settings, and
 * client-hospital pairs. The sub-item and healing-hour classes report every change. Each setter
 * skips equal values, calls a partial Changing hook, raises PropertyChanging, stores the field,
 * raises PropertyChanged and calls a Changed hook. Their association properties keep an EntityRef,
 * the parent's child collection and the scalar foreign key in step. Their foreign-key setters
 * refuse edits once the reference is loaded or assigned. The contact and hospital classes only
 * compare and assign, and mark no primary key, so SubmitChanges will not insert, update or delete
 * their rows.
 */
using System;
using System.ComponentModel;
using System.Data.Linq;
using System.Data.Linq.Mapping;
using System.Data;
using System.Collections.Generic;
using System.Linq.Expressions;

namespace ERAReader.DAL.DataAccess
{
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_In_Client_ClassificationSetupSubItems")]
	public partial class tbl_In_Client_ClassificationSetupSubItem : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		/// <summary>
		/// A single static instance is passed to every PropertyChanging call, so a change costs no
		/// allocation. The property name is empty because listeners only need to know that the
		/// object is about to change.
		/// </summary>
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		/// <summary>
		/// Holds the identity key. The database assigns it, and it is read back after insert.
		/// </summary>
		private decimal _ID;
		
		/// <summary>
		/// Holds the foreign key to the healing classification. The tbl_Healing_Classification
		/// setter writes this field directly so the key always matches the assigned object.
		/// </summary>
		private decimal _HealingClassificationID;
		
		/// <summary>
		/// Holds the foreign key to the classification setup. The tbl_In_Client_ClassificationSetup
		/// setter keeps it equal to the assigned parent's ID.
		/// </summary>
		private decimal _ClassificationSetupID;
		
		/// <summary>
		/// Holds the related healing classification, loaded on demand. HasLoadedOrAssignedValue
		/// turns true once it is loaded or set, and from then on HealingClassificationID can no
		/// longer be changed by value.
		/// </summary>
		private EntityRef<tbl_Healing_Classification> _tbl_Healing_Classification;
		
		/// <summary>
		/// Holds the related setup record. Loading or assigning it locks ClassificationSetupID in
		/// the same way.
		/// </summary>
		private EntityRef<tbl_In_Client_ClassificationSetup> _tbl_In_Client_ClassificationSetup;
		
    #region Extensibility Method Definitions
    /// <summary>
    /// Partial hooks for validation or side effects. Any hook that no other part of the class
    /// implements is removed from its call sites by the language, so setters cost nothing extra.
    /// </summary>
    partial void OnLoaded();
    partial void OnValidate(System.Data.Linq.ChangeAction action);
    partial void OnCreated();
    partial void OnIDChanging(decimal value);
    partial void OnIDChanged();
    partial void OnHealingClassificationIDChanging(decimal value);
    partial void OnHealingClassificationIDChanged();
    partial void OnClassificationSetupIDChanging(decimal value);
    partial void OnClassificationSetupIDChanged();
    #endregion
		
		/// <summary>
		/// Both references start empty, with nothing loaded or assigned, so the key setters still
		/// accept plain numbers. OnCreated runs last so a hook sees fully set-up fields.
		/// </summary>
		public tbl_In_Client_ClassificationSetupSubItem()
		{
			this._tbl_Healing_Classification = default(EntityRef<tbl_Healing_Classification>);
			this._tbl_In_Client_ClassificationSetup = default(EntityRef<tbl_In_Client_ClassificationSetup>);
			OnCreated();
		}
		
		/// <summary>
		/// IsDbGenerated keeps the value out of INSERT statements. AutoSync.OnInsert copies the new
		/// identity into _ID after SubmitChanges inserts the row.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal ID
		{
			get
			{
				return this._ID;
			}
			set
			{
				// Assigning the current value returns at once, so no events fire and the entity is
				// not marked as changed.
				if ((this._ID != value))
				{
					// The Changing hook runs before any event or write, so an exception it throws
					// leaves the object and its listeners untouched.
					this.OnIDChanging(value);
					// PropertyChanging must fire before the field is overwritten, so a listener
					// can still read the original value.
					this.SendPropertyChanging();
					this._ID = value;
					this.SendPropertyChanged("ID");
					this.OnIDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_HealingClassificationID", DbType="Decimal(18,0) NOT NULL")]
		public decimal HealingClassificationID
		{
			get
			{
				return this._HealingClassificationID;
			}
			set
			{
				// Equal values pass through here without the reference check, so re-setting the
				// same key never throws.
				if ((this._HealingClassificationID != value))
				{
					// Once the related classification is loaded or assigned, the object reference
					// owns the key. Changing the number alone would contradict it, so this throws.
					// For example, an item loaded with its classification (N_He_ID 5) throws if
					// set to 7; to move it, assign a different classification object instead.
					if (this._tbl_Healing_Classification.HasLoadedOrAssignedValue)
					{
						throw new System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException();
					}
					this.OnHealingClassificationIDChanging(value);
					this.SendPropertyChanging();
					this._HealingClassificationID = value;
					this.SendPropertyChanged("HealingClassificationID");
					this.OnHealingClassificationIDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ClassificationSetupID", DbType="Decimal(18,0) NOT NULL")]
		public decimal ClassificationSetupID
		{
			get
			{
				return this._ClassificationSetupID;
			}
			set
			{
				// A value equal to the current one returns here, before the locked-reference
				// check.
				if ((this._ClassificationSetupID != value))
				{
					// Throws once the setup reference is loaded or assigned; reassign
					// tbl_In_Client_ClassificationSetup to change the link.
					if (this._tbl_In_Client_ClassificationSetup.HasLoadedOrAssignedValue)
					{
						throw new System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException();
					}
					this.OnClassificationSetupIDChanging(value);
					this.SendPropertyChanging();
					this._ClassificationSetupID = value;
					this.SendPropertyChanged("ClassificationSetupID");
					this.OnClassificationSetupIDChanged();
				}
			}
		}
		
		/// <summary>
		/// Joins HealingClassificationID in this row to N_He_ID in the classification table.
		/// IsForeignKey marks this class as the child side that holds the key.
		/// </summary>
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_Healing_Classification_tbl_In_Client_ClassificationSetupSubItem", Storage="_tbl_Healing_Classification", ThisKey="HealingClassificationID", OtherKey="N_He_ID", IsForeignKey=true)]
		public tbl_Healing_Classification tbl_Healing_Classification
		{
			get
			{
				return this._tbl_Healing_Classification.Entity;
			}
			set
			{
				tbl_Healing_Classification previousValue = this._tbl_Healing_Classification.Entity;
				// Runs when the object differs, or when the reference was never loaded or
				// assigned. So assigning null to an untouched reference still marks it assigned
				// and resets the key.
				if (((previousValue != value) 
							|| (this._tbl_Healing_Classification.HasLoadedOrAssignedValue == false)))
				{
					this.SendPropertyChanging();
					// Detaches from the old parent on both sides before attaching to the new one,
					// so the item never sits in two parents' collections.
					if ((previousValue != null))
					{
						// The reference is cleared before the old parent's collection is edited,
						// so anything reading this property during the removal sees no parent.
						this._tbl_Healing_Classification.Entity = null;
						previousValue.tbl_In_Client_ClassificationSetupSubItems.Remove(this);
					}
					this._tbl_Healing_Classification.Entity = value;
					if ((value != null))
					{
						// Adds this item to the new parent's collection, then copies the parent's
						// N_He_ID. For example, a parent with N_He_ID 12 sets the key to 12.
						// Writing the field directly skips the key setter's lock check and its
						// per-key events.
						value.tbl_In_Client_ClassificationSetupSubItems.Add(this);
						this._HealingClassificationID = value.N_He_ID;
					}
					else
					{
						// With no parent the key falls to 0. The column is NOT NULL, so 0 is the
						// value stored if the row is saved unlinked.
						this._HealingClassificationID = default(decimal);
					}
					// PropertyChanged names the association, not HealingClassificationID, even
					// though the key changed too.
					this.SendPropertyChanged("tbl_Healing_Classification");
				}
			}
		}
		
		/// <summary>
		/// Joins ClassificationSetupID here to ID in the setup table, with this class as the child
		/// side.
		/// </summary>
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_ClassificationSetup_tbl_In_Client_ClassificationSetupSubItem", Storage="_tbl_In_Client_ClassificationSetup", ThisKey="ClassificationSetupID", OtherKey="ID", IsForeignKey=true)]
		public tbl_In_Client_ClassificationSetup tbl_In_Client_ClassificationSetup
		{
			get
			{
				return this._tbl_In_Client_ClassificationSetup.Entity;
			}
			set
			{
				tbl_In_Client_ClassificationSetup previousValue = this._tbl_In_Client_ClassificationSetup.Entity;
				// The same test as the classification association: proceed when the object differs
				// or the reference is still untouched.
				if (((previousValue != value) 
							|| (this._tbl_In_Client_ClassificationSetup.HasLoadedOrAssignedValue == false)))
				{
					this.SendPropertyChanging();
					if ((previousValue != null))
					{
						// Clears the reference first, then removes this item from the old setup's
						// sub-item collection.
						this._tbl_In_Client_ClassificationSetup.Entity = null;
						previousValue.tbl_In_Client_ClassificationSetupSubItems.Remove(this);
					}
					this._tbl_In_Client_ClassificationSetup.Entity = value;
					if ((value != null))
					{
						// Registers with the new setup and takes its current ID as the key. A
						// setup not yet inserted passes whatever ID it holds at this moment.
						value.tbl_In_Client_ClassificationSetupSubItems.Add(this);
						this._ClassificationSetupID = value.ID;
					}
					else
					{
						// Unlinking leaves ClassificationSetupID at 0, since the column does not
						// allow NULL.
						this._ClassificationSetupID = default(decimal);
					}
					this.SendPropertyChanged("tbl_In_Client_ClassificationSetup");
				}
			}
		}
		
		/// <summary>
		/// Raised before a tracked field changes, always with the shared empty-name arguments.
		/// </summary>
		public event PropertyChangingEventHandler PropertyChanging;
		
		/// <summary>
		/// Raised after a tracked field changes, carrying the property's name.
		/// </summary>
		public event PropertyChangedEventHandler PropertyChanged;
		
		/// <summary>
		/// Does nothing when no one is subscribed. Overriding classes can add behavior but should
		/// still raise the event.
		/// </summary>
		protected virtual void SendPropertyChanging()
		{
			if ((this.PropertyChanging != null))
			{
				this.PropertyChanging(this, emptyChangingEventArgs);
			}
		}
		
		/// <summary>
		/// Builds new arguments on each call, because the name differs per property, for example
		/// "HealingClassificationID" or "tbl_In_Client_ClassificationSetup".
		/// </summary>
		protected virtual void SendPropertyChanged(String propertyName)
		{
			if ((this.PropertyChanged != null))
			{
				this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
			}
		}
	}
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_In_Client_Contact_Info")]
	public partial class tbl_In_Client_Contact_Info
	{
		
		/// <summary>
		/// Identity value refreshed after every insert and update because of AutoSync.Always. It is
		/// not marked as the primary key, so it does not identify rows to the change tracker.
		/// </summary>
		private decimal _N_CON_ID;
		
		/// <summary>
		/// A plain nullable column with no association object, so nothing ties it to a loaded
		/// client record.
		/// </summary>
		private System.Nullable<decimal> _N_Client_IDF;
		
		/// <summary>
		/// Nothing here checks the VarChar(20) length; an overlong string only fails once the
		/// database receives it.
		/// </summary>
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
		
		/// <summary>
		/// Has no references or hooks to set up, so the constructor is empty.
		/// </summary>
		public tbl_In_Client_Contact_Info()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_CON_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_CON_ID
		{
			get
			{
				return this._N_CON_ID;
			}
			set
			{
				// Setters in this class raise no events and call no hooks; they only skip equal
				// values.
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
				// Nullable comparison: null versus a number counts as a change, and null versus
				// null does not.
				if ((this._N_Client_IDF != value))
				{
					this._N_Client_IDF = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Salutation", DbType="VarChar(20)")]
		public string VC_Salutation
		{
			get
			{
				return this._VC_Salutation;
			}
			set
			{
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
		/// The contact has three fixed phone slots. Each VC_PhoneN column pairs with the
		/// VC_Phone_TypeN column of the same number.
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
		
		/// <summary>
		/// Phone type strings are limited to 15 characters by the column type; nothing in this
		/// class enforces it.
		/// </summary>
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
		/// Email text is stored as-is, up to 100 characters, with no format check here.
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
		/// The largest text column in this class. Values over 3000 characters are rejected only at
		/// the database.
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
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_In_Client_Healing_Hour")]
	public partial class tbl_In_Client_Healing_Hour : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		/// <summary>
		/// Shared empty-name arguments, as in the sub-item class, for every PropertyChanging call.
		/// </summary>
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		/// <summary>
		/// Holds the identity key. The database fills it, and it is read back after insert.
		/// </summary>
		private decimal _N_HH_ID;
		
		/// <summary>
		/// Holds the nullable link to the client. The tbl_In_Client setter keeps it equal to the
		/// client's N_Client_ID.
		/// </summary>
		private System.Nullable<decimal> _N_Client_IDF;
		
		private string _VC_Work_Days;
		
		private string _VC_Lump_Days;
		
		private string _VC_Lump_Dates;
		
		private string _VC_Work_Start;
		
		private string _VC_Work_End;
		
		private string _VC_Work_Break_Start;
		
		private string _VC_Work_Break_End;
		
		private string _VC_Holidays_List;
		
		private string _VC_App_Allowed_Break_Time;
		
		private string _VC_Mul_App_Allowed_Same_Time;
		
		private string _VC_App_Slots_Ass;
		
		private string _VC_App_Allowed_After_Office;
		
		private string _VC_App_Allowed_Holidays;
		
		private string _VC_Slot_Duration;
		
		/// <summary>
		/// A plain nullable number with no association here, so no object reference keeps it in
		/// sync.
		/// </summary>
		private System.Nullable<decimal> _ProviderID;
		
		private string _VC_Email_Notification;
		
		/// <summary>
		/// Holds a non-nullable flag, false until set, backed by a Bit NOT NULL column.
		/// </summary>
		private bool _AllDay;
		
		private System.Nullable<decimal> _Location;
		
		/// <summary>
		/// Holds the owning client, loaded on demand. Once loaded or assigned it locks N_Client_IDF
		/// against direct edits.
		/// </summary>
		private EntityRef<tbl_In_Client> _tbl_In_Client;
		
    #region Extensibility Method Definitions
    /// <summary>
    /// Extension hooks for each column. Any hook left unimplemented has its calls removed by the
    /// language.
    /// </summary>
    partial void OnLoaded();
    partial void OnValidate(System.Data.Linq.ChangeAction action);
    partial void OnCreated();
    partial void OnN_HH_IDChanging(decimal value);
    partial void OnN_HH_IDChanged();
    partial void OnN_Client_IDFChanging(System.Nullable<decimal> value);
    partial void OnN_Client_IDFChanged();
    partial void OnVC_Work_DaysChanging(string value);
    partial void OnVC_Work_DaysChanged();
    partial void OnVC_Lump_DaysChanging(string value);
    partial void OnVC_Lump_DaysChanged();
    partial void OnVC_Lump_DatesChanging(string value);
    partial void OnVC_Lump_DatesChanged();
    partial void OnVC_Work_StartChanging(string value);
    partial void OnVC_Work_StartChanged();
    partial void OnVC_Work_EndChanging(string value);
    partial void OnVC_Work_EndChanged();
    partial void OnVC_Work_Break_StartChanging(string value);
    partial void OnVC_Work_Break_StartChanged();
    partial void OnVC_Work_Break_EndChanging(string value);
    partial void OnVC_Work_Break_EndChanged();
    partial void OnVC_Holidays_ListChanging(string value);
    partial void OnVC_Holidays_ListChanged();
    partial void OnVC_App_Allowed_Break_TimeChanging(string value);
    partial void OnVC_App_Allowed_Break_TimeChanged();
    partial void OnVC_Mul_App_Allowed_Same_TimeChanging(string value);
    partial void OnVC_Mul_App_Allowed_Same_TimeChanged();
    partial void OnVC_App_Slots_AssChanging(string value);
    partial void OnVC_App_Slots_AssChanged();
    partial void OnVC_App_Allowed_After_OfficeChanging(string value);
    partial void OnVC_App_Allowed_After_OfficeChanged();
    partial void OnVC_App_Allowed_HolidaysChanging(string value);
    partial void OnVC_App_Allowed_HolidaysChanged();
    partial void OnVC_Slot_DurationChanging(string value);
    partial void OnVC_Slot_DurationChanged();
    partial void OnProviderIDChanging(System.Nullable<decimal> value);
    partial void OnProviderIDChanged();
    partial void OnVC_Email_NotificationChanging(string value);
    partial void OnVC_Email_NotificationChanged();
    partial void OnAllDayChanging(bool value);
    partial void OnAllDayChanged();
    partial void OnLocationChanging(System.Nullable<decimal> value);
    partial void OnLocationChanged();
    #endregion
		
		/// <summary>
		/// The client reference starts empty, so N_Client_IDF can be set directly until a client
		/// object is attached or loaded.
		/// </summary>
		public tbl_In_Client_Healing_Hour()
		{
			this._tbl_In_Client = default(EntityRef<tbl_In_Client>);
			OnCreated();
		}
		
		/// <summary>
		/// Primary key. It is skipped on insert and refreshed from the database afterward.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_HH_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_HH_ID
		{
			get
			{
				return this._N_HH_ID;
			}
			set
			{
				// Equal values return without events, so re-saving unchanged data produces no
				// update.
				if ((this._N_HH_ID != value))
				{
					this.OnN_HH_IDChanging(value);
					this.SendPropertyChanging();
					this._N_HH_ID = value;
					this.SendPropertyChanged("N_HH_ID");
					this.OnN_HH_IDChanged();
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
				if ((this._N_Client_IDF != value))
				{
					// Throws once the client reference is loaded or assigned; change the link
					// through the tbl_In_Client property instead.
					if (this._tbl_In_Client.HasLoadedOrAssignedValue)
					{
						throw new System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException();
					}
					this.OnN_Client_IDFChanging(value);
					this.SendPropertyChanging();
					this._N_Client_IDF = value;
					this.SendPropertyChanged("N_Client_IDF");
					this.OnN_Client_IDFChanged();
				}
			}
		}
		
		/// <summary>
		/// This and the following text settings are stored as unparsed strings; their format is up
		/// to the callers.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Work_Days", DbType="VarChar(50)")]
		public string VC_Work_Days
		{
			get
			{
				return this._VC_Work_Days;
			}
			set
			{
				if ((this._VC_Work_Days != value))
				{
					this.OnVC_Work_DaysChanging(value);
					this.SendPropertyChanging();
					this._VC_Work_Days = value;
					this.SendPropertyChanged("VC_Work_Days");
					this.OnVC_Work_DaysChanged();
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
					this.OnVC_Lump_DaysChanging(value);
					this.SendPropertyChanging();
					this._VC_Lump_Days = value;
					this.SendPropertyChanged("VC_Lump_Days");
					this.OnVC_Lump_DaysChanged();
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
					this.OnVC_Lump_DatesChanging(value);
					this.SendPropertyChanging();
					this._VC_Lump_Dates = value;
					this.SendPropertyChanged("VC_Lump_Dates");
					this.OnVC_Lump_DatesChanged();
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
					this.OnVC_Work_StartChanging(value);
					this.SendPropertyChanging();
					this._VC_Work_Start = value;
					this.SendPropertyChanged("VC_Work_Start");
					this.OnVC_Work_StartChanged();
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
					this.OnVC_Work_EndChanging(value);
					this.SendPropertyChanging();
					this._VC_Work_End = value;
					this.SendPropertyChanged("VC_Work_End");
					this.OnVC_Work_EndChanged();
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
					this.OnVC_Work_Break_StartChanging(value);
					this.SendPropertyChanging();
					this._VC_Work_Break_Start = value;
					this.SendPropertyChanged("VC_Work_Break_Start");
					this.OnVC_Work_Break_StartChanged();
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
					this.OnVC_Work_Break_EndChanging(value);
					this.SendPropertyChanging();
					this._VC_Work_Break_End = value;
					this.SendPropertyChanged("VC_Work_Break_End");
					this.OnVC_Work_Break_EndChanged();
				}
			}
		}
		
		/// <summary>
		/// The holiday list is a single string of up to 5000 characters, not a related table.
		/// </summary>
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
					this.OnVC_Holidays_ListChanging(value);
					this.SendPropertyChanging();
					this._VC_Holidays_List = value;
					this.SendPropertyChanged("VC_Holidays_List");
					this.OnVC_Holidays_ListChanged();
				}
			}
		}
		
		/// <summary>
		/// These flag-like settings are VarChar(10) strings rather than bits, so any text up to ten
		/// characters is accepted here.
		/// </summary>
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
					this.OnVC_App_Allowed_Break_TimeChanging(value);
					this.SendPropertyChanging();
					this._VC_App_Allowed_Break_Time = value;
					this.SendPropertyChanged("VC_App_Allowed_Break_Time");
					this.OnVC_App_Allowed_Break_TimeChanged();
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
					this.OnVC_Mul_App_Allowed_Same_TimeChanging(value);
					this.SendPropertyChanging();
					this._VC_Mul_App_Allowed_Same_Time = value;
					this.SendPropertyChanged("VC_Mul_App_Allowed_Same_Time");
					this.OnVC_Mul_App_Allowed_Same_TimeChanged();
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
					this.OnVC_App_Slots_AssChanging(value);
					this.SendPropertyChanging();
					this._VC_App_Slots_Ass = value;
					this.SendPropertyChanged("VC_App_Slots_Ass");
					this.OnVC_App_Slots_AssChanged();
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
					this.OnVC_App_Allowed_After_OfficeChanging(value);
					this.SendPropertyChanging();
					this._VC_App_Allowed_After_Office = value;
					this.SendPropertyChanged("VC_App_Allowed_After_Office");
					this.OnVC_App_Allowed_After_OfficeChanged();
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
					this.OnVC_App_Allowed_HolidaysChanging(value);
					this.SendPropertyChanging();
					this._VC_App_Allowed_Holidays = value;
					this.SendPropertyChanged("VC_App_Allowed_Holidays");
					this.OnVC_App_Allowed_HolidaysChanged();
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
					this.OnVC_Slot_DurationChanging(value);
					this.SendPropertyChanging();
					this._VC_Slot_Duration = value;
					this.SendPropertyChanged("VC_Slot_Duration");
					this.OnVC_Slot_DurationChanged();
				}
			}
		}
		
		/// <summary>
		/// Changing ProviderID never throws: no association on this class locks it.
		/// </summary>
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
					this.OnProviderIDChanging(value);
					this.SendPropertyChanging();
					this._ProviderID = value;
					this.SendPropertyChanged("ProviderID");
					this.OnProviderIDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Email_Notification", DbType="VarChar(10)")]
		public string VC_Email_Notification
		{
			get
			{
				return this._VC_Email_Notification;
			}
			set
			{
				if ((this._VC_Email_Notification != value))
				{
					this.OnVC_Email_NotificationChanging(value);
					this.SendPropertyChanging();
					this._VC_Email_Notification = value;
					this.SendPropertyChanged("VC_Email_Notification");
					this.OnVC_Email_NotificationChanged();
				}
			}
		}
		
		/// <summary>
		/// Unlike the text settings, AllDay is a true bool, and the column forbids NULL.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AllDay", DbType="Bit NOT NULL")]
		public bool AllDay
		{
			get
			{
				return this._AllDay;
			}
			set
			{
				if ((this._AllDay != value))
				{
					this.OnAllDayChanging(value);
					this.SendPropertyChanging();
					this._AllDay = value;
					this.SendPropertyChanged("AllDay");
					this.OnAllDayChanged();
				}
			}
		}
		
		/// <summary>
		/// Location is a plain nullable number, free to change at any time.
		/// </summary>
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
					this.OnLocationChanging(value);
					this.SendPropertyChanging();
					this._Location = value;
					this.SendPropertyChanged("Location");
					this.OnLocationChanged();
				}
			}
		}
		
		/// <summary>
		/// Joins N_Client_IDF here to N_Client_ID on the client table, with this row as the child
		/// side.
		/// </summary>
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_tbl_In_Client_Healing_Hour", Storage="_tbl_In_Client", ThisKey="N_Client_IDF", OtherKey="N_Client_ID", IsForeignKey=true)]
		public tbl_In_Client tbl_In_Client
		{
			get
			{
				return this._tbl_In_Client.Entity;
			}
			set
			{
				tbl_In_Client previousValue = this._tbl_In_Client.Entity;
				// Proceeds for a different client, or when the reference is untouched, so a first
				// assignment of null still counts as an assignment.
				if (((previousValue != value) 
							|| (this._tbl_In_Client.HasLoadedOrAssignedValue == false)))
				{
					this.SendPropertyChanging();
					if ((previousValue != null))
					{
						// Clears the reference before removing this row from the old client's
						// Healing_Hours collection.
						this._tbl_In_Client.Entity = null;
						previousValue.tbl_In_Client_Healing_Hours.Remove(this);
					}
					this._tbl_In_Client.Entity = value;
					if ((value != null))
					{
						// Joins the new client's collection and copies its N_Client_ID. For
						// example, client 40 sets N_Client_IDF to 40 without going through the
						// locked key setter.
						value.tbl_In_Client_Healing_Hours.Add(this);
						this._N_Client_IDF = value.N_Client_ID;
					}
					else
					{
						// Detaching sets N_Client_IDF to null, the default of a nullable decimal.
						// The column allows that, unlike the NOT NULL keys of the sub-item class.
						this._N_Client_IDF = default(Nullable<decimal>);
					}
					// Reports the association's name only; listeners to N_Client_IDF get no
					// separate event for this key change.
					this.SendPropertyChanged("tbl_In_Client");
				}
			}
		}
		
		public event PropertyChangingEventHandler PropertyChanging;
		
		public event PropertyChangedEventHandler PropertyChanged;
		
		/// <summary>
		/// Raises the changing event with the shared arguments, if anyone is subscribed.
		/// </summary>
		protected virtual void SendPropertyChanging()
		{
			if ((this.PropertyChanging != null))
			{
				this.PropertyChanging(this, emptyChangingEventArgs);
			}
		}
		
		/// <summary>
		/// Creates arguments carrying the changed property's name on each call.
		/// </summary>
		protected virtual void SendPropertyChanged(String propertyName)
		{
			if ((this.PropertyChanged != null))
			{
				this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
			}
		}
	}
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_In_Client_Hospital")]
	public partial class tbl_In_Client_Hospital
	{
		
		/// <summary>
		/// Identity column refreshed on every insert and update. With no key marked, the change
		/// tracker does not write this table.
		/// </summary>
		private decimal _N_CH_ID;
		
		/// <summary>
		/// Holds the client link as a bare number; no association object validates or syncs it.
		/// </summary>
		private System.Nullable<decimal> _N_Client_IDF;
		
		/// <summary>
		/// A second bare nullable number, with no association defined for it here.
		/// </summary>
		private System.Nullable<decimal> _N_HS_IDF;
		
		public tbl_In_Client_Hospital()
		{
		}
		
		/// <summary>
		/// AutoSync.Always reads the identity back after every write, not only after inserts.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_CH_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_CH_ID
		{
			get
			{
				return this._N_CH_ID;
			}
			set
			{
				if ((this._N_CH_ID != value))
				{
					this._N_CH_ID = value;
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
				// Plain compare-and-assign. No events fire, so listeners never learn about changes
				// to these columns.
				if ((this._N_Client_IDF != value))
				{
					this._N_Client_IDF = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_HS_IDF", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_HS_IDF
		{
			get
			{
				return this._N_HS_IDF;
			}
			set
			{
				if ((this._N_HS_IDF != value))
				{
					this._N_HS_IDF = value;
				}
			}
		}
	}
}
#pragma warning restore 1591
