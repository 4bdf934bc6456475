/*
 * Gives the data layer one LINQ to SQL context for a single database, with a read-only property
 * for each mapped entity type. Every constructor hands DataContext a connection and a
 * MappingSource, then calls the OnCreated hook. The connection is the configured string, a
 * caller's string or an existing IDbConnection. Each property forwards to GetTable<T>, so queries
 * built on it stay deferred until enumerated, and rows staged for insert or delete reach the
 * database only through SubmitChanges on the same instance. All tables from one instance share its
 * connection, identity cache and change tracker, so entities and queries should stay with the
 * instance that produced them. Warning 1591 (public members without XML documentation) is silenced
 * for the file and restored after the namespace.
 */
#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;

	[global::System.Data.Linq.Mapping.DatabaseAttribute(Name="Jallalor_Ixtavio")]
	public partial class DBDataContext : System.Data.Linq.DataContext
	{
		
    #region Extensibility Method Definitions
    /// <summary>
    /// Partial method with no body: when no implementing declaration exists, the language drops the
    /// declaration and every call to it, so the constructors pay nothing for it. An implementation
    /// runs once per constructed context. It is the place to set options such as LoadOptions or
    /// Log, which must be in place before the first query.
    /// </summary>
    partial void OnCreated();
    #endregion

		/// <summary>
		/// Reads the connection string from application settings on each construction, so a changed
		/// setting affects only contexts created afterwards. The database connection opens lazily,
		/// on the first query or SubmitChanges, so a wrong server or bad credentials surface there
		/// rather than here.
		/// </summary>
		public DBDataContext() : 
				base(global::ERAReader.DAL.Properties.Settings.Default.Jallalor_IxtavioConnectionString, mappingSource)
		{
			// Runs after the base constructor has stored the connection and the mapping, so a hook
			// body can rely on both being set.
			OnCreated();
		}
		
		/// <summary>
		/// The string goes straight to DataContext, which also accepts a database file path in this
		/// position. This class does no check of its own, so a malformed value fails inside the
		/// base or at first use.
		/// </summary>
		public DBDataContext(string connection) : 
				base(connection, mappingSource)
		{
			OnCreated();
		}
		
		/// <summary>
		/// Uses a connection the caller already holds instead of building one, which lets several
		/// contexts share a single connection. Closing and disposing that connection remains the
		/// caller's job.
		/// </summary>
		public DBDataContext(System.Data.IDbConnection connection) : 
				base(connection, mappingSource)
		{
			OnCreated();
		}
		
		/// <summary>
		/// The parameter has the same name as the class-level mapping source and hides it inside
		/// this constructor, so the caller's mapping is what reaches the base. For example, an
		/// XmlMappingSource could point these same entity types at different table names.
		/// </summary>
		public DBDataContext(string connection, System.Data.Linq.Mapping.MappingSource mappingSource) : 
				base(connection, mappingSource)
		{
			OnCreated();
		}
		
		/// <summary>
		/// Combines both overrides, an existing connection and a caller-chosen mapping; as above,
		/// the mappingSource parameter hides the class-level one.
		/// </summary>
		public DBDataContext(System.Data.IDbConnection connection, System.Data.Linq.Mapping.MappingSource mappingSource) : 
				base(connection, mappingSource)
		{
			OnCreated();
		}
		
		/// <summary>
		/// Like every property below, the getter only forwards to GetTable&lt;T&gt;. The database
		/// table comes from the entity type's mapping, so renaming a property breaks callers but
		/// leaves the SQL unchanged. The library keeps one Table&lt;T&gt; per type per context, so
		/// repeated reads of a property return the same object.
		/// </summary>
		public System.Data.Linq.Table<code_found> code_founds
		{
			get
			{
				return this.GetTable<code_found>();
			}
		}
		
		/// <summary>
		/// A query on this table builds an expression tree, and no SQL runs until the result is
		/// enumerated. Enumerating the same query twice sends it to the database twice, so call
		/// ToList once when the rows are needed more than once.
		/// </summary>
		public System.Data.Linq.Table<MWCLA> MWCLAs
		{
			get
			{
				return this.GetTable<MWCLA>();
			}
		}
		
		/// <summary>
		/// GetTable&lt;T&gt; throws InvalidOperationException if the type is not mapped as a table.
		/// A broken entity mapping therefore shows up on first access to its property, not when the
		/// context is constructed.
		/// </summary>
		public System.Data.Linq.Table<MWTRN> MWTRNs
		{
			get
			{
				return this.GetTable<MWTRN>();
			}
		}
		
		/// <summary>
		/// Objects read through this table are cached by primary key in the context's identity map.
		/// Loading the same row twice returns the same instance, and later database changes are not
		/// seen on it unless Refresh is called.
		/// </summary>
		public System.Data.Linq.Table<tbl_271> tbl_271s
		{
			get
			{
				return this.GetTable<tbl_271>();
			}
		}
		
		public System.Data.Linq.Table<tbl_271_Dependent_AAA> tbl_271_Dependent_AAAs
		{
			get
			{
				return this.GetTable<tbl_271_Dependent_AAA>();
			}
		}
		
		public System.Data.Linq.Table<tbl_271_Dependent_DMG> tbl_271_Dependent_DMGs
		{
			get
			{
				return this.GetTable<tbl_271_Dependent_DMG>();
			}
		}
		
		public System.Data.Linq.Table<tbl_271_Dependent_DTP> tbl_271_Dependent_DTPs
		{
			get
			{
				return this.GetTable<tbl_271_Dependent_DTP>();
			}
		}
		
		public System.Data.Linq.Table<tbl_271_Dependent_IN> tbl_271_Dependent_INs
		{
			get
			{
				return this.GetTable<tbl_271_Dependent_IN>();
			}
		}
		
		public System.Data.Linq.Table<tbl_271_Dependent_N3> tbl_271_Dependent_N3s
		{
			get
			{
				return this.GetTable<tbl_271_Dependent_N3>();
			}
		}
		
		public System.Data.Linq.Table<tbl_271_Dependent_N4> tbl_271_Dependent_N4s
		{
			get
			{
				return this.GetTable<tbl_271_Dependent_N4>();
			}
		}
		
		public System.Data.Linq.Table<tbl_271_Dependent_NM1> tbl_271_Dependent_NM1s
		{
			get
			{
				return this.GetTable<tbl_271_Dependent_NM1>();
			}
		}
		
		public System.Data.Linq.Table<tbl_271_Dependent_PER> tbl_271_Dependent_PERs
		{
			get
			{
				return this.GetTable<tbl_271_Dependent_PER>();
			}
		}
		
		public System.Data.Linq.Table<tbl_271_Dependent_REF> tbl_271_Dependent_REFs
		{
			get
			{
				return this.GetTable<tbl_271_Dependent_REF>();
			}
		}
		
		public System.Data.Linq.Table<tbl_271_Dependent_TRN> tbl_271_Dependent_TRNs
		{
			get
			{
				return this.GetTable<tbl_271_Dependent_TRN>();
			}
		}
		
		/// <summary>
		/// Tables read from the same context, such as this one and tbl_271_Subscriber_NM1s, can be
		/// joined in one LINQ query that becomes a single SQL statement. A query that mixes tables
		/// from two context instances throws instead of running.
		/// </summary>
		public System.Data.Linq.Table<tbl_271_EB> tbl_271_EBs
		{
			get
			{
				return this.GetTable<tbl_271_EB>();
			}
		}
		
		public System.Data.Linq.Table<tbl_271_Info_Rec_NM1> tbl_271_Info_Rec_NM1s
		{
			get
			{
				return this.GetTable<tbl_271_Info_Rec_NM1>();
			}
		}
		
		public System.Data.Linq.Table<tbl_271_Info_Source_NM1> tbl_271_Info_Source_NM1s
		{
			get
			{
				return this.GetTable<tbl_271_Info_Source_NM1>();
			}
		}
		
		public System.Data.Linq.Table<tbl_271_Subscriber_AAA> tbl_271_Subscriber_AAAs
		{
			get
			{
				return this.GetTable<tbl_271_Subscriber_AAA>();
			}
		}
		
		public System.Data.Linq.Table<tbl_271_Subscriber_DMG> tbl_271_Subscriber_DMGs
		{
			get
			{
				return this.GetTable<tbl_271_Subscriber_DMG>();
			}
		}
		
		public System.Data.Linq.Table<tbl_271_Subscriber_DTP> tbl_271_Subscriber_DTPs
		{
			get
			{
				return this.GetTable<tbl_271_Subscriber_DTP>();
			}
		}
		
		public System.Data.Linq.Table<tbl_271_Subscriber_IN> tbl_271_Subscriber_INs
		{
			get
			{
				return this.GetTable<tbl_271_Subscriber_IN>();
			}
		}
		
		public System.Data.Linq.Table<tbl_271_Subscriber_N3> tbl_271_Subscriber_N3s
		{
			get
			{
				return this.GetTable<tbl_271_Subscriber_N3>();
			}
		}
		
		public System.Data.Linq.Table<tbl_271_Subscriber_N4> tbl_271_Subscriber_N4s
		{
			get
			{
				return this.GetTable<tbl_271_Subscriber_N4>();
			}
		}
		
		public System.Data.Linq.Table<tbl_271_Subscriber_NM1> tbl_271_Subscriber_NM1s
		{
			get
			{
				return this.GetTable<tbl_271_Subscriber_NM1>();
			}
		}
		
		public System.Data.Linq.Table<tbl_271_Subscriber_PER> tbl_271_Subscriber_PERs
		{
			get
			{
				return this.GetTable<tbl_271_Subscriber_PER>();
			}
		}
		
		public System.Data.Linq.Table<tbl_271_Subscriber_REF> tbl_271_Subscriber_REFs
		{
			get
			{
				return this.GetTable<tbl_271_Subscriber_REF>();
			}
		}
		
		public System.Data.Linq.Table<tbl_271_Subscriber_TRN> tbl_271_Subscriber_TRNs
		{
			get
			{
				return this.GetTable<tbl_271_Subscriber_TRN>();
			}
		}
		
		/// <summary>
		/// Rows added with InsertOnSubmit stay in memory only. SubmitChanges sends all pending
		/// inserts, updates and deletes together, inside a transaction the library opens when none
		/// is active, so one failing statement rolls back the whole batch.
		/// </summary>
		public System.Data.Linq.Table<tbl_271_Temp> tbl_271_Temps
		{
			get
			{
				return this.GetTable<tbl_271_Temp>();
			}
		}
		
		public System.Data.Linq.Table<tbl_AAA_Code> tbl_AAA_Codes
		{
			get
			{
				return this.GetTable<tbl_AAA_Code>();
			}
		}
		
		/// <summary>
		/// Writes need a primary key in the entity mapping. For a type mapped without one, the
		/// library rejects inserts, updates and deletes, while reads still work.
		/// </summary>
		public System.Data.Linq.Table<tbl_App_Dup_Pat> tbl_App_Dup_Pats
		{
			get
			{
				return this.GetTable<tbl_App_Dup_Pat>();
			}
		}
		
		public System.Data.Linq.Table<tbl_App_FTP_Error> tbl_App_FTP_Errors
		{
			get
			{
				return this.GetTable<tbl_App_FTP_Error>();
			}
		}
		
		/// <summary>
		/// The property shares its name with the entity type. Only a type fits in the type-argument
		/// position, so GetTable still receives the entity type.
		/// </summary>
		public System.Data.Linq.Table<tbl_AppointmentHL7Status> tbl_AppointmentHL7Status
		{
			get
			{
				return this.GetTable<tbl_AppointmentHL7Status>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Audit_Trail> tbl_Audit_Trails
		{
			get
			{
				return this.GetTable<tbl_Audit_Trail>();
			}
		}
		
		public System.Data.Linq.Table<tbl_ClaimReceiverLog> tbl_ClaimReceiverLogs
		{
			get
			{
				return this.GetTable<tbl_ClaimReceiverLog>();
			}
		}
		
		/// <summary>
		/// Change tracking covers every entity this context has loaded. Setting a property on a row
		/// from this table and then calling SubmitChanges issues an UPDATE for the changed columns,
		/// with no separate save call per table.
		/// </summary>
		public System.Data.Linq.Table<tbl_Client> tbl_Clients
		{
			get
			{
				return this.GetTable<tbl_Client>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Client_Alternate_Location> tbl_Client_Alternate_Locations
		{
			get
			{
				return this.GetTable<tbl_Client_Alternate_Location>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Client_Contact_Info> tbl_Client_Contact_Infos
		{
			get
			{
				return this.GetTable<tbl_Client_Contact_Info>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Client_Healing_Hour> tbl_Client_Healing_Hours
		{
			get
			{
				return this.GetTable<tbl_Client_Healing_Hour>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Client_HealingClassification> tbl_Client_HealingClassifications
		{
			get
			{
				return this.GetTable<tbl_Client_HealingClassification>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Client_Hospital> tbl_Client_Hospitals
		{
			get
			{
				return this.GetTable<tbl_Client_Hospital>();
			}
		}
		
		/// <summary>
		/// Updates use optimistic concurrency by default. If an UPDATE or DELETE matches no row
		/// because another writer changed it, SubmitChanges throws ChangeConflictException, and
		/// ChangeConflicts lists the affected objects so the caller can resolve them and submit
		/// again.
		/// </summary>
		public System.Data.Linq.Table<tbl_Client_Insurance_Matrix> tbl_Client_Insurance_Matrixes
		{
			get
			{
				return this.GetTable<tbl_Client_Insurance_Matrix>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Client_Pro_Liability_Ins_Carrier> tbl_Client_Pro_Liability_Ins_Carriers
		{
			get
			{
				return this.GetTable<tbl_Client_Pro_Liability_Ins_Carrier>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Client_Provider> tbl_Client_Providers
		{
			get
			{
				return this.GetTable<tbl_Client_Provider>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Client_Remit_Address> tbl_Client_Remit_Addresses
		{
			get
			{
				return this.GetTable<tbl_Client_Remit_Address>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Client_User> tbl_Client_Users
		{
			get
			{
				return this.GetTable<tbl_Client_User>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Comment> tbl_Comments
		{
			get
			{
				return this.GetTable<tbl_Comment>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Company_Master> tbl_Company_Masters
		{
			get
			{
				return this.GetTable<tbl_Company_Master>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Country> tbl_Countries
		{
			get
			{
				return this.GetTable<tbl_Country>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Country_State> tbl_Country_States
		{
			get
			{
				return this.GetTable<tbl_Country_State>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Country_Evrerex> tbl_Country_Sujits
		{
			get
			{
				return this.GetTable<tbl_Country_Evrerex>();
			}
		}
		
		/// <summary>
		/// Operators with a SQL translation, such as Count or Any, run in the database. Calling
		/// AsEnumerable first pulls every row into memory: Count over 50,000 rows then creates
		/// 50,000 objects instead of returning one number.
		/// </summary>
		public System.Data.Linq.Table<tbl_CPT> tbl_CPTs
		{
			get
			{
				return this.GetTable<tbl_CPT>();
			}
		}
		
		public System.Data.Linq.Table<tbl_CSRLog> tbl_CSRLogs
		{
			get
			{
				return this.GetTable<tbl_CSRLog>();
			}
		}
		
		public System.Data.Linq.Table<tbl_CSRLogDetail> tbl_CSRLogDetails
		{
			get
			{
				return this.GetTable<tbl_CSRLogDetail>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Dup_Pat> tbl_Dup_Pats
		{
			get
			{
				return this.GetTable<tbl_Dup_Pat>();
			}
		}
		
		public System.Data.Linq.Table<tbl_EB_Master> tbl_EB_Masters
		{
			get
			{
				return this.GetTable<tbl_EB_Master>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Employer> tbl_Employers
		{
			get
			{
				return this.GetTable<tbl_Employer>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Ethnicity> tbl_Ethnicities
		{
			get
			{
				return this.GetTable<tbl_Ethnicity>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Final_Insurance> tbl_Final_Insurances
		{
			get
			{
				return this.GetTable<tbl_Final_Insurance>();
			}
		}
		
		public System.Data.Linq.Table<tbl_FTP_Error> tbl_FTP_Errors
		{
			get
			{
				return this.GetTable<tbl_FTP_Error>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Gurantor> tbl_Gurantors
		{
			get
			{
				return this.GetTable<tbl_Gurantor>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Healing_Classification> tbl_Healing_Classifications
		{
			get
			{
				return this.GetTable<tbl_Healing_Classification>();
			}
		}
		
		public System.Data.Linq.Table<tbl_HH_Appointment_AttendingStaff> tbl_HH_Appointment_AttendingStaffs
		{
			get
			{
				return this.GetTable<tbl_HH_Appointment_AttendingStaff>();
			}
		}
		
		/// <summary>
		/// A custom C# method used inside a Where filter on this table has no SQL translation and
		/// throws NotSupportedException. The error appears when the query is enumerated, not where
		/// it is written.
		/// </summary>
		public System.Data.Linq.Table<tbl_HH_Appointment_Instance> tbl_HH_Appointment_Instances
		{
			get
			{
				return this.GetTable<tbl_HH_Appointment_Instance>();
			}
		}
		
		public System.Data.Linq.Table<tbl_HH_Appointment_Resource> tbl_HH_Appointment_Resources
		{
			get
			{
				return this.GetTable<tbl_HH_Appointment_Resource>();
			}
		}
		
		public System.Data.Linq.Table<tbl_HH_Appointment> tbl_HH_Appointments
		{
			get
			{
				return this.GetTable<tbl_HH_Appointment>();
			}
		}
		
		public System.Data.Linq.Table<tbl_HH_Availability> tbl_HH_Availabilities
		{
			get
			{
				return this.GetTable<tbl_HH_Availability>();
			}
		}
		
		public System.Data.Linq.Table<tbl_HH_Copay_History> tbl_HH_Copay_Histories
		{
			get
			{
				return this.GetTable<tbl_HH_Copay_History>();
			}
		}
		
		public System.Data.Linq.Table<tbl_HH_RecurrenceSchedule> tbl_HH_RecurrenceSchedules
		{
			get
			{
				return this.GetTable<tbl_HH_RecurrenceSchedule>();
			}
		}
		
		/// <summary>
		/// DeleteAllOnSubmit sends one DELETE statement per object at SubmitChanges, so removing
		/// 1,000 rows means 1,000 commands inside the one transaction.
		/// </summary>
		public System.Data.Linq.Table<tbl_HH_Slot> tbl_HH_Slots
		{
			get
			{
				return this.GetTable<tbl_HH_Slot>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Hospital_Master> tbl_Hospital_Masters
		{
			get
			{
				return this.GetTable<tbl_Hospital_Master>();
			}
		}
		
		public System.Data.Linq.Table<tbl_ICD> tbl_ICDs
		{
			get
			{
				return this.GetTable<tbl_ICD>();
			}
		}
		
		/// <summary>
		/// A DataContext instance is not thread-safe, so code that uses these tables from several
		/// threads should create one context per unit of work rather than share an instance.
		/// </summary>
		public System.Data.Linq.Table<tbl_In_Client> tbl_In_Clients
		{
			get
			{
				return this.GetTable<tbl_In_Client>();
			}
		}
		
		public System.Data.Linq.Table<tbl_In_Client_Alternate_Location> tbl_In_Client_Alternate_Locations
		{
			get
			{
				return this.GetTable<tbl_In_Client_Alternate_Location>();
			}
		}
		
		public System.Data.Linq.Table<tbl_In_Client_ClassificationSetup> tbl_In_Client_ClassificationSetups
		{
			get
			{
				return this.GetTable<tbl_In_Client_ClassificationSetup>();
			}
		}
		
		public System.Data.Linq.Table<tbl_In_Client_ClassificationSetupSubItem> tbl_In_Client_ClassificationSetupSubItems
		{
			get
			{
				return this.GetTable<tbl_In_Client_ClassificationSetupSubItem>();
			}
		}
		
		public System.Data.Linq.Table<tbl_In_Client_Contact_Info> tbl_In_Client_Contact_Infos
		{
			get
			{
				return this.GetTable<tbl_In_Client_Contact_Info>();
			}
		}
		
		public System.Data.Linq.Table<tbl_In_Client_Healing_Hour> tbl_In_Client_Healing_Hours
		{
			get
			{
				return this.GetTable<tbl_In_Client_Healing_Hour>();
			}
		}
		
		public System.Data.Linq.Table<tbl_In_Client_Hospital> tbl_In_Client_Hospitals
		{
			get
			{
				return this.GetTable<tbl_In_Client_Hospital>();
			}
		}
		
		public System.Data.Linq.Table<tbl_In_Client_Insurance_Matrix> tbl_In_Client_Insurance_Matrixes
		{
			get
			{
				return this.GetTable<tbl_In_Client_Insurance_Matrix>();
			}
		}
		
		public System.Data.Linq.Table<tbl_In_Client_Pro_Liability_Ins_Carrier> tbl_In_Client_Pro_Liability_Ins_Carriers
		{
			get
			{
				return this.GetTable<tbl_In_Client_Pro_Liability_Ins_Carrier>();
			}
		}
		
		public System.Data.Linq.Table<tbl_In_Client_Provider> tbl_In_Client_Providers
		{
			get
			{
				return this.GetTable<tbl_In_Client_Provider>();
			}
		}
		
		public System.Data.Linq.Table<tbl_In_Client_ReferringProvider> tbl_In_Client_ReferringProviders
		{
			get
			{
				return this.GetTable<tbl_In_Client_ReferringProvider>();
			}
		}
		
		public System.Data.Linq.Table<tbl_In_Client_Remit_Address> tbl_In_Client_Remit_Addresses
		{
			get
			{
				return this.GetTable<tbl_In_Client_Remit_Address>();
			}
		}
		
		public System.Data.Linq.Table<tbl_In_Client_Resource> tbl_In_Client_Resources
		{
			get
			{
				return this.GetTable<tbl_In_Client_Resource>();
			}
		}
		
		public System.Data.Linq.Table<tbl_In_Client_Staff> tbl_In_Client_Staffs
		{
			get
			{
				return this.GetTable<tbl_In_Client_Staff>();
			}
		}
		
		public System.Data.Linq.Table<tbl_In_Client_User> tbl_In_Client_Users
		{
			get
			{
				return this.GetTable<tbl_In_Client_User>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Industry_Code> tbl_Industry_Codes
		{
			get
			{
				return this.GetTable<tbl_Industry_Code>();
			}
		}
		
		/// <summary>
		/// If an entity type declares association properties, related rows load lazily by default,
		/// one query per access. DataLoadOptions.LoadWith, set in OnCreated or before the first
		/// query, fetches them together with the parent instead.
		/// </summary>
		public System.Data.Linq.Table<tbl_Insurance> tbl_Insurances
		{
			get
			{
				return this.GetTable<tbl_Insurance>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Insurance_Attachment> tbl_Insurance_Attachments
		{
			get
			{
				return this.GetTable<tbl_Insurance_Attachment>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Insurance_Contact> tbl_Insurance_Contacts
		{
			get
			{
				return this.GetTable<tbl_Insurance_Contact>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Insurance_EDI> tbl_Insurance_EDIs
		{
			get
			{
				return this.GetTable<tbl_Insurance_EDI>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Insurance_Location> tbl_Insurance_Locations
		{
			get
			{
				return this.GetTable<tbl_Insurance_Location>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Insurance_OLD_Code> tbl_Insurance_OLD_Codes
		{
			get
			{
				return this.GetTable<tbl_Insurance_OLD_Code>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Insurance_Realtime_Option> tbl_Insurance_Realtime_Options
		{
			get
			{
				return this.GetTable<tbl_Insurance_Realtime_Option>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Insurance_Type_Code> tbl_Insurance_Type_Codes
		{
			get
			{
				return this.GetTable<tbl_Insurance_Type_Code>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Language> tbl_Languages
		{
			get
			{
				return this.GetTable<tbl_Language>();
			}
		}
		
		/// <summary>
		/// Setting ObjectTrackingEnabled to false before the first query makes reads through any
		/// table lighter by skipping the identity map, but SubmitChanges is then unavailable on
		/// that instance.
		/// </summary>
		public System.Data.Linq.Table<tbl_LastMigrationDetail> tbl_LastMigrationDetails
		{
			get
			{
				return this.GetTable<tbl_LastMigrationDetail>();
			}
		}
		
		public System.Data.Linq.Table<tbl_LEE_Del> tbl_LEE_Dels
		{
			get
			{
				return this.GetTable<tbl_LEE_Del>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Medi_Phy> tbl_Medi_Phies
		{
			get
			{
				return this.GetTable<tbl_Medi_Phy>();
			}
		}
		
		/// <summary>
		/// Assigning a TextWriter to the context's Log property before querying writes out every
		/// SQL statement that queries on this table produce, which shows how a LINQ expression was
		/// translated.
		/// </summary>
		public System.Data.Linq.Table<tbl_migration> tbl_migrations
		{
			get
			{
				return this.GetTable<tbl_migration>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Migration_Copy> tbl_Migration_Copies
		{
			get
			{
				return this.GetTable<tbl_Migration_Copy>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Migration_Copy_P> tbl_Migration_Copy_Ps
		{
			get
			{
				return this.GetTable<tbl_Migration_Copy_P>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Migration_Copy_P_Relation> tbl_Migration_Copy_P_Relations
		{
			get
			{
				return this.GetTable<tbl_Migration_Copy_P_Relation>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Migration_Copy_P_Relation_Case_Num> tbl_Migration_Copy_P_Relation_Case_Nums
		{
			get
			{
				return this.GetTable<tbl_Migration_Copy_P_Relation_Case_Num>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Migration_Copy_> tbl_Migration_Copy_s
		{
			get
			{
				return this.GetTable<tbl_Migration_Copy_>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Migration_Copy_T> tbl_Migration_Copy_Ts
		{
			get
			{
				return this.GetTable<tbl_Migration_Copy_T>();
			}
		}
		
		public System.Data.Linq.Table<tbl_migration_primary_type> tbl_migration_primary_types
		{
			get
			{
				return this.GetTable<tbl_migration_primary_type>();
			}
		}
		
		public System.Data.Linq.Table<tbl_migration_Secondary_type> tbl_migration_Secondary_types
		{
			get
			{
				return this.GetTable<tbl_migration_Secondary_type>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Migration_Summary> tbl_Migration_Summaries
		{
			get
			{
				return this.GetTable<tbl_Migration_Summary>();
			}
		}
		
		public System.Data.Linq.Table<tbl_migration_Tertiary_type> tbl_migration_Tertiary_types
		{
			get
			{
				return this.GetTable<tbl_migration_Tertiary_type>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Module_Master> tbl_Module_Masters
		{
			get
			{
				return this.GetTable<tbl_Module_Master>();
			}
		}
		
		public System.Data.Linq.Table<tbl_New_User> tbl_New_Users
		{
			get
			{
				return this.GetTable<tbl_New_User>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Option> tbl_Options
		{
			get
			{
				return this.GetTable<tbl_Option>();
			}
		}
		
		/// <summary>
		/// Attach lets an entity built outside this context be tracked for update. An object
		/// already loaded by another context instance is refused.
		/// </summary>
		public System.Data.Linq.Table<tbl_Patient> tbl_Patients
		{
			get
			{
				return this.GetTable<tbl_Patient>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Patient_Alternate_Location> tbl_Patient_Alternate_Locations
		{
			get
			{
				return this.GetTable<tbl_Patient_Alternate_Location>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Patient_Appointment> tbl_Patient_Appointments
		{
			get
			{
				return this.GetTable<tbl_Patient_Appointment>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Patient_Check_Detail> tbl_Patient_Check_Details
		{
			get
			{
				return this.GetTable<tbl_Patient_Check_Detail>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Patient_Credit_Card_Detail> tbl_Patient_Credit_Card_Details
		{
			get
			{
				return this.GetTable<tbl_Patient_Credit_Card_Detail>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Patient_Demographic> tbl_Patient_Demographics
		{
			get
			{
				return this.GetTable<tbl_Patient_Demographic>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Patient_Doc_Attachment> tbl_Patient_Doc_Attachments
		{
			get
			{
				return this.GetTable<tbl_Patient_Doc_Attachment>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Patient_Emergency_Contact_Person> tbl_Patient_Emergency_Contact_Persons
		{
			get
			{
				return this.GetTable<tbl_Patient_Emergency_Contact_Person>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Patient_Employer_Detail> tbl_Patient_Employer_Details
		{
			get
			{
				return this.GetTable<tbl_Patient_Employer_Detail>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Patient_Guarantor_Detail> tbl_Patient_Guarantor_Details
		{
			get
			{
				return this.GetTable<tbl_Patient_Guarantor_Detail>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Patient_Image_Attachment> tbl_Patient_Image_Attachments
		{
			get
			{
				return this.GetTable<tbl_Patient_Image_Attachment>();
			}
		}
		
		/// <summary>
		/// Each query result materializes one tracked object per row. Loading a large share of this
		/// table into one long-lived context keeps all those objects in memory until the context is
		/// released.
		/// </summary>
		public System.Data.Linq.Table<tbl_Patient_Insurance_Info> tbl_Patient_Insurance_Infos
		{
			get
			{
				return this.GetTable<tbl_Patient_Insurance_Info>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Patient_Other_Provider_Info> tbl_Patient_Other_Provider_Infos
		{
			get
			{
				return this.GetTable<tbl_Patient_Other_Provider_Info>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Patient_PCP_Info> tbl_Patient_PCP_Infos
		{
			get
			{
				return this.GetTable<tbl_Patient_PCP_Info>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Patient_Statement> tbl_Patient_Statements
		{
			get
			{
				return this.GetTable<tbl_Patient_Statement>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Patient_Subscriber_Info> tbl_Patient_Subscriber_Infos
		{
			get
			{
				return this.GetTable<tbl_Patient_Subscriber_Info>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Patient_Visit> tbl_Patient_Visits
		{
			get
			{
				return this.GetTable<tbl_Patient_Visit>();
			}
		}
		
		/// <summary>
		/// As with the appointment status table, the property and entity type share a name, and the
		/// type argument still binds to the entity type.
		/// </summary>
		public System.Data.Linq.Table<tbl_PatientHL7Status> tbl_PatientHL7Status
		{
			get
			{
				return this.GetTable<tbl_PatientHL7Status>();
			}
		}
		
		public System.Data.Linq.Table<tbl_PatientPaymentDetail> tbl_PatientPaymentDetails
		{
			get
			{
				return this.GetTable<tbl_PatientPaymentDetail>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Practice_Type> tbl_Practice_Types
		{
			get
			{
				return this.GetTable<tbl_Practice_Type>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Provider_Code> tbl_Provider_Codes
		{
			get
			{
				return this.GetTable<tbl_Provider_Code>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Question_Master> tbl_Question_Masters
		{
			get
			{
				return this.GetTable<tbl_Question_Master>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Race> tbl_Races
		{
			get
			{
				return this.GetTable<tbl_Race>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Reason_Code> tbl_Reason_Codes
		{
			get
			{
				return this.GetTable<tbl_Reason_Code>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Resources_Link> tbl_Resources_Links
		{
			get
			{
				return this.GetTable<tbl_Resources_Link>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Saved_Search> tbl_Saved_Searches
		{
			get
			{
				return this.GetTable<tbl_Saved_Search>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Saved_Search_Criteria> tbl_Saved_Search_Criterias
		{
			get
			{
				return this.GetTable<tbl_Saved_Search_Criteria>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Service_Master> tbl_Service_Masters
		{
			get
			{
				return this.GetTable<tbl_Service_Master>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Session_Master> tbl_Session_Masters
		{
			get
			{
				return this.GetTable<tbl_Session_Master>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Specialty_Type> tbl_Specialty_Types
		{
			get
			{
				return this.GetTable<tbl_Specialty_Type>();
			}
		}
		
		public System.Data.Linq.Table<tbl_SubWorkOrder> tbl_SubWorkOrders
		{
			get
			{
				return this.GetTable<tbl_SubWorkOrder>();
			}
		}
		
		/// <summary>
		/// Each SubmitChanges commits on its own. When several calls must commit or fail together,
		/// wrap them in a TransactionScope, or set the context's Transaction to one begun on its
		/// connection.
		/// </summary>
		public System.Data.Linq.Table<tbl_Transaction> tbl_Transactions
		{
			get
			{
				return this.GetTable<tbl_Transaction>();
			}
		}
		
		public System.Data.Linq.Table<TBL_USA_ZIPCODE_CITY> TBL_USA_ZIPCODE_CITies
		{
			get
			{
				return this.GetTable<TBL_USA_ZIPCODE_CITY>();
			}
		}
		
		public System.Data.Linq.Table<tbl_User> tbl_Users
		{
			get
			{
				return this.GetTable<tbl_User>();
			}
		}
		
		public System.Data.Linq.Table<tbl_User_Master> tbl_User_Masters
		{
			get
			{
				return this.GetTable<tbl_User_Master>();
			}
		}
		
		public System.Data.Linq.Table<tbl_User_preference> tbl_User_preferences
		{
			get
			{
				return this.GetTable<tbl_User_preference>();
			}
		}
		
		public System.Data.Linq.Table<tbl_User_Privilege> tbl_User_Privileges
		{
			get
			{
				return this.GetTable<tbl_User_Privilege>();
			}
		}
		
		public System.Data.Linq.Table<tbl_User_System> tbl_User_Systems
		{
			get
			{
				return this.GetTable<tbl_User_System>();
			}
		}
		
		public System.Data.Linq.Table<tbl_User_System_Info> tbl_User_System_Infos
		{
			get
			{
				return this.GetTable<tbl_User_System_Info>();
			}
		}
		
		public System.Data.Linq.Table<tbl_User_Temp> tbl_User_Temps
		{
			get
			{
				return this.GetTable<tbl_User_Temp>();
			}
		}
		
		public System.Data.Linq.Table<tbl_VisitBillingCode> tbl_VisitBillingCodes
		{
			get
			{
				return this.GetTable<tbl_VisitBillingCode>();
			}
		}
		
		public System.Data.Linq.Table<tbl_VisitBillingDiagnose> tbl_VisitBillingDiagnoses
		{
			get
			{
				return this.GetTable<tbl_VisitBillingDiagnose>();
			}
		}
		
		public System.Data.Linq.Table<tbl_VisitBillingModifier> tbl_VisitBillingModifiers
		{
			get
			{
				return this.GetTable<tbl_VisitBillingModifier>();
			}
		}
		
		public System.Data.Linq.Table<tbl_WorkOrder> tbl_WorkOrders
		{
			get
			{
				return this.GetTable<tbl_WorkOrder>();
			}
		}
		
		/// <summary>
		/// Table&lt;T&gt; is IQueryable&lt;T&gt;, so Queryable operators compose on it into SQL.
		/// Enumerable operators apply only after rows have been fetched.
		/// </summary>
		public System.Data.Linq.Table<tempProc> tempProcs
		{
			get
			{
				return this.GetTable<tempProc>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Modifier> tbl_Modifiers
		{
			get
			{
				return this.GetTable<tbl_Modifier>();
			}
		}
		
		public System.Data.Linq.Table<tbl_InsuranceType> tbl_InsuranceTypes
		{
			get
			{
				return this.GetTable<tbl_InsuranceType>();
			}
		}
		
		public System.Data.Linq.Table<tbl_CPT_Amount> tbl_CPT_Amounts
		{
			get
			{
				return this.GetTable<tbl_CPT_Amount>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Appointments_Patient_Insurance_Info> tbl_Appointments_Patient_Insurance_Infos
		{
			get
			{
				return this.GetTable<tbl_Appointments_Patient_Insurance_Info>();
			}
		}
		
		public System.Data.Linq.Table<tbl_EB_CPT_Master> tbl_EB_CPT_Masters
		{
			get
			{
				return this.GetTable<tbl_EB_CPT_Master>();
			}
		}
		
		public System.Data.Linq.Table<tbl_EB_ICD_Master> tbl_EB_ICD_Masters
		{
			get
			{
				return this.GetTable<tbl_EB_ICD_Master>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Appointments_E_Super_Bill> tbl_Appointments_E_Super_Bills
		{
			get
			{
				return this.GetTable<tbl_Appointments_E_Super_Bill>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Location> tbl_Locations
		{
			get
			{
				return this.GetTable<tbl_Location>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Appointments_SuperBill_Main> tbl_Appointments_SuperBill_Mains
		{
			get
			{
				return this.GetTable<tbl_Appointments_SuperBill_Main>();
			}
		}
		
		public System.Data.Linq.Table<tbl_TimeSheet> tbl_TimeSheets
		{
			get
			{
				return this.GetTable<tbl_TimeSheet>();
			}
		}
		
		public System.Data.Linq.Table<tbl_ProjectMaster> tbl_ProjectMasters
		{
			get
			{
				return this.GetTable<tbl_ProjectMaster>();
			}
		}
		
		/// <summary>
		/// Disposing the context releases the connection it created. Objects already loaded remain
		/// usable as plain objects, but lazy association loads from them fail afterwards.
		/// </summary>
		public System.Data.Linq.Table<tbl_TimeSheet_Role> tbl_TimeSheet_Roles
		{
			get
			{
				return this.GetTable<tbl_TimeSheet_Role>();
			}
		}
	}
}
#pragma warning restore 1591
