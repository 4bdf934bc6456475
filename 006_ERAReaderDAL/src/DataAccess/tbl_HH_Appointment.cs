/*
 * Maps one row of dbo.tbl_HH_Appointments to an object that LINQ to SQL can query, track and save,
 * with each column kept in a private field behind a property that raises change notifications. A
 * scalar setter does nothing when the new value equals the stored one. Otherwise it raises
 * PropertyChanging, stores the value, then raises PropertyChanged, so a DataContext can snapshot
 * the original values before the first edit. Parent rows are held in EntityRef fields whose
 * setters also copy the parent's key into the matching foreign-key field and move this row between
 * the parents' tbl_HH_Appointments collections. Child rows live in EntitySets whose attach and
 * detach callbacks set each child's tbl_HH_Appointment back reference. Once a parent reference has
 * been loaded or assigned, its foreign-key property refuses a different value, so from then on the
 * key must be changed through the reference property.
 */
namespace ERAReader.DAL.DataAccess {
    using System.Data.Linq;
    using System.Data.Linq.Mapping;
    using System.Data;
    using System.Collections.Generic;
    using System.Linq.Expressions;
    using System.ComponentModel;
    using System;
    
    /// <summary>
    /// The Table mapping binds the class to dbo.tbl_HH_Appointments. LINQ to SQL finds each
    /// column's field through the Storage name on the property attributes and writes that field
    /// directly when it materializes a row, so loading from the database runs no setter and raises
    /// no notification.
    /// </summary>
    [global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_HH_Appointments")]
    public class tbl_HH_Appointment : INotifyPropertyChanging, INotifyPropertyChanged {
        /// <summary>
        /// One shared instance with an empty property name is passed on every PropertyChanging
        /// event. Listeners therefore learn only that this object is about to change, not which
        /// member. That is enough for a change tracker, which only has to copy the original values
        /// before the first edit.
        /// </summary>
        private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);

        /// <summary>
        /// Backing field for the primary key, a Decimal(18,0), so it holds whole numbers only. All
        /// three child associations join on this value.
        /// </summary>
        private decimal _AppointmentID;

        private decimal _PatientID;

        private string _Description;

        private System.Nullable<decimal> _HealingClassificationID;

        private System.Nullable<System.DateTime> _HealingInitialDate;

        private System.Nullable<decimal> _Location;

        private string _Notes;

        private System.Nullable<int> _ProviderStatus;

        private string _PCPName;

        private bool _SelfPaid;

        private System.Nullable<int> _EligibilityStatus;

        private System.Nullable<int> _AppointmentStatus;

        private string _ReasonForCancellation;

        private System.Nullable<int> _WL_;

        private System.Nullable<System.Guid> _AvailabilityID;

        private System.Nullable<decimal> _ProviderID;

        private System.Nullable<int> _ReferenceID;

        private System.Nullable<decimal> _ReferringProviderID;

        private System.Nullable<System.DateTime> _BookingDateTime;

        private string _UserCode;

        private bool _NewPatient;

        private System.Nullable<int> _CoPayStatus;

        private System.Nullable<decimal> _CoPayPaid;

        private System.Nullable<decimal> _CoPayWaived;

        private System.Nullable<decimal> _CoPayRequired;

        private System.Nullable<System.DateTime> _StartDateTime;

        private System.Nullable<System.DateTime> _EndDateTime;

        private System.Nullable<decimal> _EnthincityID;

        private System.Nullable<decimal> _RaceID;

        private System.Nullable<decimal> _CheckedOutBy;

        private string _ServiceCode;

        private System.Nullable<decimal> _LanguageID;

        private bool _WalkIn;

        private bool _SickVisit;

        private System.Nullable<int> _IllnessType;

        private System.Nullable<System.DateTime> _SDT_Modified_ON;

        private System.Nullable<System.DateTime> _SDT_Created_ON;

        private string _CreatedBy;

        private string _ModifiedBy;

        private System.Nullable<int> _Visit_Type;

        private string _Other;

        private System.Nullable<decimal> _AppID;

        private System.Nullable<bool> _IsMedisoftAppointment;

        private System.Nullable<decimal> _OpenCopayBalance;

        private string _PaymentComments;

        private System.Nullable<decimal> _ClassificationSetupID;

        private System.Nullable<System.DateTime> _CheckInDateTime;

        private System.Nullable<System.DateTime> _CheckOutDateTime;

        private System.Nullable<System.DateTime> _ReportDateTime;

        private System.Nullable<System.DateTime> _UsherDateTime;

        private string _VC_SelectedCopay;

        /// <summary>
        /// Child collections, each created in the constructor with callbacks that fire as items are
        /// added or removed, so each child's back reference follows its membership.
        /// </summary>
        private EntitySet<tbl_HH_Appointment_AttendingStaff> _tbl_HH_Appointment_AttendingStaffs;

        private EntitySet<tbl_HH_Appointment_Resource> _tbl_HH_Appointment_Resources;

        private EntitySet<tbl_Appointments_Patient_Insurance_Info> _tbl_Appointments_Patient_Insurance_Infos;

        /// <summary>
        /// Parent references. A default EntityRef holds no entity and reports
        /// HasLoadedOrAssignedValue as false until an entity is loaded or assigned. Both the
        /// foreign-key setters and the association setters test that flag.
        /// </summary>
        private EntityRef<tbl_Ethnicity> _tbl_Ethnicity;

        private EntityRef<tbl_Healing_Classification> _tbl_Healing_Classification;

        private EntityRef<tbl_In_Client_ClassificationSetup> _tbl_In_Client_ClassificationSetup;

        private EntityRef<tbl_In_Client_Provider> _tbl_In_Client_Provider;

        private EntityRef<tbl_In_Client_ReferringProvider> _tbl_In_Client_ReferringProvider;

        private EntityRef<tbl_Patient> _tbl_Patient;

        private EntityRef<tbl_Race> _tbl_Race;
    
        /// <summary>
        /// Builds an empty entity. Each EntitySet receives this instance's attach and detach
        /// methods as callbacks, and each EntityRef starts unassigned. Scalar fields keep their CLR
        /// defaults, so PatientID is 0 and the bit-backed bools are false until set.
        /// </summary>
        public tbl_HH_Appointment()
        {
            // Binding the callbacks here means that adding a staff row to this set runs
            // attach_tbl_HH_Appointment_AttendingStaffs, which points the row's tbl_HH_Appointment
            // at this appointment. Removing a row runs the matching detach method.
            this._tbl_HH_Appointment_AttendingStaffs = new EntitySet<tbl_HH_Appointment_AttendingStaff>(new Action<tbl_HH_Appointment_AttendingStaff>(this.attach_tbl_HH_Appointment_AttendingStaffs), new Action<tbl_HH_Appointment_AttendingStaff>(this.detach_tbl_HH_Appointment_AttendingStaffs));
            this._tbl_HH_Appointment_Resources = new EntitySet<tbl_HH_Appointment_Resource>(new Action<tbl_HH_Appointment_Resource>(this.attach_tbl_HH_Appointment_Resources), new Action<tbl_HH_Appointment_Resource>(this.detach_tbl_HH_Appointment_Resources));
            this._tbl_Appointments_Patient_Insurance_Infos = new EntitySet<tbl_Appointments_Patient_Insurance_Info>(new Action<tbl_Appointments_Patient_Insurance_Info>(this.attach_tbl_Appointments_Patient_Insurance_Infos), new Action<tbl_Appointments_Patient_Insurance_Info>(this.detach_tbl_Appointments_Patient_Insurance_Infos));
            // Resetting each reference to default leaves it unloaded and unassigned. Because of
            // that state, the first assignment through the matching association property always
            // enters the setter body, even when null is assigned.
            this._tbl_Ethnicity = default(EntityRef<tbl_Ethnicity>);
            this._tbl_Healing_Classification = default(EntityRef<tbl_Healing_Classification>);
            this._tbl_In_Client_ClassificationSetup = default(EntityRef<tbl_In_Client_ClassificationSetup>);
            this._tbl_In_Client_Provider = default(EntityRef<tbl_In_Client_Provider>);
            this._tbl_In_Client_ReferringProvider = default(EntityRef<tbl_In_Client_ReferringProvider>);
            this._tbl_Patient = default(EntityRef<tbl_Patient>);
            this._tbl_Race = default(EntityRef<tbl_Race>);
        }

        /// <summary>
        /// IsPrimaryKey gives LINQ to SQL the value it uses for identity tracking and to locate the
        /// row on update and delete. No IsDbGenerated flag is set, so the value held here is the
        /// one sent on insert.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AppointmentID", DbType="Decimal(18,0) NOT NULL", IsPrimaryKey=true)]
        public decimal AppointmentID {
            get {
                return this._AppointmentID;
            }
            set {
                // Each setter compares before acting, so assigning the stored value raises no
                // events and marks nothing as changed. For decimals the comparison is numeric:
                // with 5.0m stored, assigning 5m is treated as no change, and the stored scale is
                // kept.
                if ((this._AppointmentID != value)) {
                    // PropertyChanging has to come before the write so a tracker can copy the old
                    // value. PropertyChanged then reports the property name after the new value is
                    // in place.
                    this.SendPropertyChanging();
                    this._AppointmentID = value;
                    this.SendPropertyChanged("AppointmentID");
                }
            }
        }

        /// <summary>
        /// Foreign key to the patient row, matched against N_Patient_ID by the tbl_Patient
        /// association. The column is NOT NULL, so the property is a plain decimal rather than a
        /// nullable one.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PatientID", DbType="Decimal(18,0) NOT NULL")]
        public decimal PatientID {
            get {
                return this._PatientID;
            }
            set {
                if ((this._PatientID != value)) {
                    // Once tbl_Patient has been loaded or assigned, a different id here would
                    // disagree with the referenced object, so the setter throws instead. Example:
                    // after assigning a patient whose N_Patient_ID is 7, setting PatientID to 7
                    // passes as no change, while setting 8 throws. Change the patient through
                    // tbl_Patient instead.
                    if (this._tbl_Patient.HasLoadedOrAssignedValue) {
                        throw new System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException();
                    }
                    this.SendPropertyChanging();
                    this._PatientID = value;
                    this.SendPropertyChanged("PatientID");
                }
            }
        }

        /// <summary>
        /// NVarChar(200) is the column's bound. The property does no length check itself, so the
        /// limit first matters when changes are submitted.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Description", DbType="NVarChar(200)")]
        public string Description {
            get {
                return this._Description;
            }
            set {
                // The string != operator compares by value, ordinally. Re-assigning equal text
                // raises nothing, while null and an empty string count as different values and do
                // raise events.
                if ((this._Description != value)) {
                    this.SendPropertyChanging();
                    this._Description = value;
                    this.SendPropertyChanged("Description");
                }
            }
        }

        /// <summary>
        /// Nullable foreign key to a healing classification, matched against N_He_ID. Null means no
        /// classification is linked.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_HealingClassificationID", DbType="Decimal(18,0)")]
        public System.Nullable<decimal> HealingClassificationID {
            get {
                return this._HealingClassificationID;
            }
            set {
                if ((this._HealingClassificationID != value)) {
                    // Same guard as PatientID: after tbl_Healing_Classification is loaded or
                    // assigned, only that property may change this key. Assigning null while a
                    // non-null id is stored also throws here, because null differs from the stored
                    // id.
                    if (this._tbl_Healing_Classification.HasLoadedOrAssignedValue) {
                        throw new System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException();
                    }
                    this.SendPropertyChanging();
                    this._HealingClassificationID = value;
                    this.SendPropertyChanged("HealingClassificationID");
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_HealingInitialDate", DbType="DateTime")]
        public System.Nullable<System.DateTime> HealingInitialDate {
            get {
                return this._HealingInitialDate;
            }
            set {
                if ((this._HealingInitialDate != value)) {
                    this.SendPropertyChanging();
                    this._HealingInitialDate = value;
                    this.SendPropertyChanged("HealingInitialDate");
                }
            }
        }

        /// <summary>
        /// Plain nullable number with no association in this class, so its setter has no reference
        /// guard and accepts any value, including null.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Location", DbType="Decimal(18,0)")]
        public System.Nullable<decimal> Location {
            get {
                return this._Location;
            }
            set {
                if ((this._Location != value)) {
                    this.SendPropertyChanging();
                    this._Location = value;
                    this.SendPropertyChanged("Location");
                }
            }
        }

        /// <summary>
        /// NText column marked UpdateCheck.Never. It is left out of the optimistic-concurrency
        /// comparison on update, so a concurrent edit that touches only Notes does not by itself
        /// cause a conflict on submit.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Notes", DbType="NText", UpdateCheck=UpdateCheck.Never)]
        public string Notes {
            get {
                return this._Notes;
            }
            set {
                if ((this._Notes != value)) {
                    this.SendPropertyChanging();
                    this._Notes = value;
                    this.SendPropertyChanged("Notes");
                }
            }
        }

        /// <summary>
        /// The integer code is stored as given. This class attaches no meaning to the values and
        /// accepts any int or null, as do the other Int status columns.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ProviderStatus", DbType="Int")]
        public System.Nullable<int> ProviderStatus {
            get {
                return this._ProviderStatus;
            }
            set {
                if ((this._ProviderStatus != value)) {
                    this.SendPropertyChanging();
                    this._ProviderStatus = value;
                    this.SendPropertyChanged("ProviderStatus");
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PCPName", DbType="VarChar(200)")]
        public string PCPName {
            get {
                return this._PCPName;
            }
            set {
                if ((this._PCPName != value)) {
                    this.SendPropertyChanging();
                    this._PCPName = value;
                    this.SendPropertyChanged("PCPName");
                }
            }
        }

        /// <summary>
        /// Bit NOT NULL maps to a non-nullable bool, so a new appointment starts with false.
        /// NewPatient, WalkIn and SickVisit follow the same rule.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SelfPaid", DbType="Bit NOT NULL")]
        public bool SelfPaid {
            get {
                return this._SelfPaid;
            }
            set {
                if ((this._SelfPaid != value)) {
                    this.SendPropertyChanging();
                    this._SelfPaid = value;
                    this.SendPropertyChanged("SelfPaid");
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EligibilityStatus", DbType="Int")]
        public System.Nullable<int> EligibilityStatus {
            get {
                return this._EligibilityStatus;
            }
            set {
                if ((this._EligibilityStatus != value)) {
                    this.SendPropertyChanging();
                    this._EligibilityStatus = value;
                    this.SendPropertyChanged("EligibilityStatus");
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AppointmentStatus", DbType="Int")]
        public System.Nullable<int> AppointmentStatus {
            get {
                return this._AppointmentStatus;
            }
            set {
                if ((this._AppointmentStatus != value)) {
                    this.SendPropertyChanging();
                    this._AppointmentStatus = value;
                    this.SendPropertyChanged("AppointmentStatus");
                }
            }
        }

        /// <summary>
        /// The column is not marked UpdateCheck.Never, so unlike Notes and Other it takes part in
        /// the concurrency check when a row is updated.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ReasonForCancellation", DbType="NVarChar(4000)")]
        public string ReasonForCancellation {
            get {
                return this._ReasonForCancellation;
            }
            set {
                if ((this._ReasonForCancellation != value)) {
                    this.SendPropertyChanging();
                    this._ReasonForCancellation = value;
                    this.SendPropertyChanged("ReasonForCancellation");
                }
            }
        }

        /// <summary>
        /// The column name contains '#', which a C# identifier cannot, so Name maps the property
        /// WL_ to the column WL#. Queries that filter on WL_ are translated against that column.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Name="WL#", Storage="_WL_", DbType="Int")]
        public System.Nullable<int> WL_ {
            get {
                return this._WL_;
            }
            set {
                if ((this._WL_ != value)) {
                    this.SendPropertyChanging();
                    this._WL_ = value;
                    this.SendPropertyChanged("WL_");
                }
            }
        }

        /// <summary>
        /// Nullable Guid. The != operator treats two nulls as equal, and null versus any Guid,
        /// Guid.Empty included, as different.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AvailabilityID", DbType="UniqueIdentifier")]
        public System.Nullable<System.Guid> AvailabilityID {
            get {
                return this._AvailabilityID;
            }
            set {
                if ((this._AvailabilityID != value)) {
                    this.SendPropertyChanging();
                    this._AvailabilityID = value;
                    this.SendPropertyChanged("AvailabilityID");
                }
            }
        }

        /// <summary>
        /// Foreign key matched against N_PRO_ID of tbl_In_Client_Provider. Null means no provider
        /// is linked.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ProviderID", DbType="Decimal(18,0)")]
        public System.Nullable<decimal> ProviderID {
            get {
                return this._ProviderID;
            }
            set {
                if ((this._ProviderID != value)) {
                    // Refuses a provider id that would disagree with a loaded or assigned
                    // tbl_In_Client_Provider. The check runs only when the value actually differs
                    // from the stored one.
                    if (this._tbl_In_Client_Provider.HasLoadedOrAssignedValue) {
                        throw new System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException();
                    }
                    this.SendPropertyChanging();
                    this._ProviderID = value;
                    this.SendPropertyChanged("ProviderID");
                }
            }
        }

        /// <summary>
        /// Unlike ProviderID and ReferringProviderID, this id has no association here, so it can be
        /// changed at any time without a guard.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ReferenceID", DbType="Int")]
        public System.Nullable<int> ReferenceID {
            get {
                return this._ReferenceID;
            }
            set {
                if ((this._ReferenceID != value)) {
                    this.SendPropertyChanging();
                    this._ReferenceID = value;
                    this.SendPropertyChanged("ReferenceID");
                }
            }
        }

        /// <summary>
        /// Foreign key matched against ID of tbl_In_Client_ReferringProvider. Null means no
        /// referring provider is linked.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ReferringProviderID", DbType="Decimal(18,0)")]
        public System.Nullable<decimal> ReferringProviderID {
            get {
                return this._ReferringProviderID;
            }
            set {
                if ((this._ReferringProviderID != value)) {
                    // After tbl_In_Client_ReferringProvider is loaded or assigned, changing this
                    // id directly throws, so the reference property is the only way to relink.
                    if (this._tbl_In_Client_ReferringProvider.HasLoadedOrAssignedValue) {
                        throw new System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException();
                    }
                    this.SendPropertyChanging();
                    this._ReferringProviderID = value;
                    this.SendPropertyChanged("ReferringProviderID");
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_BookingDateTime", DbType="DateTime")]
        public System.Nullable<System.DateTime> BookingDateTime {
            get {
                return this._BookingDateTime;
            }
            set {
                if ((this._BookingDateTime != value)) {
                    this.SendPropertyChanging();
                    this._BookingDateTime = value;
                    this.SendPropertyChanged("BookingDateTime");
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_UserCode", DbType="NVarChar(50)")]
        public string UserCode {
            get {
                return this._UserCode;
            }
            set {
                if ((this._UserCode != value)) {
                    this.SendPropertyChanging();
                    this._UserCode = value;
                    this.SendPropertyChanged("UserCode");
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NewPatient", DbType="Bit NOT NULL")]
        public bool NewPatient {
            get {
                return this._NewPatient;
            }
            set {
                if ((this._NewPatient != value)) {
                    this.SendPropertyChanging();
                    this._NewPatient = value;
                    this.SendPropertyChanged("NewPatient");
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CoPayStatus", DbType="Int")]
        public System.Nullable<int> CoPayStatus {
            get {
                return this._CoPayStatus;
            }
            set {
                if ((this._CoPayStatus != value)) {
                    this.SendPropertyChanging();
                    this._CoPayStatus = value;
                    this.SendPropertyChanged("CoPayStatus");
                }
            }
        }

        /// <summary>
        /// Decimal(18,2) column with two fractional digits. The property does no rounding itself,
        /// so a value such as 12.345 stays as given in memory until it is submitted. CoPayWaived,
        /// CoPayRequired and OpenCopayBalance share this mapping.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CoPayPaid", DbType="Decimal(18,2)")]
        public System.Nullable<decimal> CoPayPaid {
            get {
                return this._CoPayPaid;
            }
            set {
                if ((this._CoPayPaid != value)) {
                    this.SendPropertyChanging();
                    this._CoPayPaid = value;
                    this.SendPropertyChanged("CoPayPaid");
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CoPayWaived", DbType="Decimal(18,2)")]
        public System.Nullable<decimal> CoPayWaived {
            get {
                return this._CoPayWaived;
            }
            set {
                if ((this._CoPayWaived != value)) {
                    this.SendPropertyChanging();
                    this._CoPayWaived = value;
                    this.SendPropertyChanged("CoPayWaived");
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CoPayRequired", DbType="Decimal(18,2)")]
        public System.Nullable<decimal> CoPayRequired {
            get {
                return this._CoPayRequired;
            }
            set {
                if ((this._CoPayRequired != value)) {
                    this.SendPropertyChanging();
                    this._CoPayRequired = value;
                    this.SendPropertyChanged("CoPayRequired");
                }
            }
        }

        /// <summary>
        /// Nothing here ties StartDateTime to EndDateTime. Either may be null, and they may be set
        /// in any order or to any relation.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_StartDateTime", DbType="DateTime")]
        public System.Nullable<System.DateTime> StartDateTime {
            get {
                return this._StartDateTime;
            }
            set {
                if ((this._StartDateTime != value)) {
                    this.SendPropertyChanging();
                    this._StartDateTime = value;
                    this.SendPropertyChanged("StartDateTime");
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EndDateTime", DbType="DateTime")]
        public System.Nullable<System.DateTime> EndDateTime {
            get {
                return this._EndDateTime;
            }
            set {
                if ((this._EndDateTime != value)) {
                    this.SendPropertyChanging();
                    this._EndDateTime = value;
                    this.SendPropertyChanged("EndDateTime");
                }
            }
        }

        /// <summary>
        /// Foreign key matched against ID of tbl_Ethnicity. The tbl_Ethnicity association names
        /// this property in ThisKey, so a rename here has to be made in that attribute as well.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EnthincityID", DbType="Decimal(18,0)")]
        public System.Nullable<decimal> EnthincityID {
            get {
                return this._EnthincityID;
            }
            set {
                if ((this._EnthincityID != value)) {
                    // Same reference guard as the other foreign keys. With tbl_Ethnicity loaded or
                    // assigned, only that property may change the id.
                    if (this._tbl_Ethnicity.HasLoadedOrAssignedValue) {
                        throw new System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException();
                    }
                    this.SendPropertyChanging();
                    this._EnthincityID = value;
                    this.SendPropertyChanged("EnthincityID");
                }
            }
        }

        /// <summary>
        /// Foreign key matched against ID of tbl_Race. Once tbl_Race is loaded or assigned, the
        /// guard below blocks direct changes.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_RaceID", DbType="Decimal(18,0)")]
        public System.Nullable<decimal> RaceID {
            get {
                return this._RaceID;
            }
            set {
                if ((this._RaceID != value)) {
                    if (this._tbl_Race.HasLoadedOrAssignedValue) {
                        throw new System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException();
                    }
                    this.SendPropertyChanging();
                    this._RaceID = value;
                    this.SendPropertyChanged("RaceID");
                }
            }
        }

        /// <summary>
        /// A Decimal(18,0) number with no association in this class, so it has no guard and takes
        /// any whole-number value or null.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CheckedOutBy", DbType="Decimal(18,0)")]
        public System.Nullable<decimal> CheckedOutBy {
            get {
                return this._CheckedOutBy;
            }
            set {
                if ((this._CheckedOutBy != value)) {
                    this.SendPropertyChanging();
                    this._CheckedOutBy = value;
                    this.SendPropertyChanged("CheckedOutBy");
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ServiceCode", DbType="VarChar(50)")]
        public string ServiceCode {
            get {
                return this._ServiceCode;
            }
            set {
                if ((this._ServiceCode != value)) {
                    this.SendPropertyChanging();
                    this._ServiceCode = value;
                    this.SendPropertyChanged("ServiceCode");
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_LanguageID", DbType="Decimal(18,0)")]
        public System.Nullable<decimal> LanguageID {
            get {
                return this._LanguageID;
            }
            set {
                if ((this._LanguageID != value)) {
                    this.SendPropertyChanging();
                    this._LanguageID = value;
                    this.SendPropertyChanged("LanguageID");
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_WalkIn", DbType="Bit NOT NULL")]
        public bool WalkIn {
            get {
                return this._WalkIn;
            }
            set {
                if ((this._WalkIn != value)) {
                    this.SendPropertyChanging();
                    this._WalkIn = value;
                    this.SendPropertyChanged("WalkIn");
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SickVisit", DbType="Bit NOT NULL")]
        public bool SickVisit {
            get {
                return this._SickVisit;
            }
            set {
                if ((this._SickVisit != value)) {
                    this.SendPropertyChanging();
                    this._SickVisit = value;
                    this.SendPropertyChanged("SickVisit");
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_IllnessType", DbType="Int")]
        public System.Nullable<int> IllnessType {
            get {
                return this._IllnessType;
            }
            set {
                if ((this._IllnessType != value)) {
                    this.SendPropertyChanging();
                    this._IllnessType = value;
                    this.SendPropertyChanged("IllnessType");
                }
            }
        }

        /// <summary>
        /// SmallDateTime keeps only whole minutes and covers a narrower range than DateTime, while
        /// SDT_Created_ON uses DateTime. Seconds set here are not kept by this column after a save.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Modified_ON", DbType="SmallDateTime")]
        public System.Nullable<System.DateTime> SDT_Modified_ON {
            get {
                return this._SDT_Modified_ON;
            }
            set {
                if ((this._SDT_Modified_ON != value)) {
                    this.SendPropertyChanging();
                    this._SDT_Modified_ON = value;
                    this.SendPropertyChanged("SDT_Modified_ON");
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Created_ON", DbType="DateTime")]
        public System.Nullable<System.DateTime> SDT_Created_ON {
            get {
                return this._SDT_Created_ON;
            }
            set {
                if ((this._SDT_Created_ON != value)) {
                    this.SendPropertyChanging();
                    this._SDT_Created_ON = value;
                    this.SendPropertyChanged("SDT_Created_ON");
                }
            }
        }

        /// <summary>
        /// Neither this class nor its setters fill in the created and modified fields or their
        /// timestamps. They hold whatever the caller assigns.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CreatedBy", DbType="VarChar(50)")]
        public string CreatedBy {
            get {
                return this._CreatedBy;
            }
            set {
                if ((this._CreatedBy != value)) {
                    this.SendPropertyChanging();
                    this._CreatedBy = value;
                    this.SendPropertyChanged("CreatedBy");
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ModifiedBy", DbType="VarChar(50)")]
        public string ModifiedBy {
            get {
                return this._ModifiedBy;
            }
            set {
                if ((this._ModifiedBy != value)) {
                    this.SendPropertyChanging();
                    this._ModifiedBy = value;
                    this.SendPropertyChanged("ModifiedBy");
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Visit_Type", DbType="Int")]
        public System.Nullable<int> Visit_Type {
            get {
                return this._Visit_Type;
            }
            set {
                if ((this._Visit_Type != value)) {
                    this.SendPropertyChanging();
                    this._Visit_Type = value;
                    this.SendPropertyChanged("Visit_Type");
                }
            }
        }

        /// <summary>
        /// Also NText with UpdateCheck.Never, so it is excluded from the concurrency check on
        /// update, just as Notes is.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Other", DbType="NText", UpdateCheck=UpdateCheck.Never)]
        public string Other {
            get {
                return this._Other;
            }
            set {
                if ((this._Other != value)) {
                    this.SendPropertyChanging();
                    this._Other = value;
                    this.SendPropertyChanged("Other");
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AppID", DbType="Decimal(18,0)")]
        public System.Nullable<decimal> AppID {
            get {
                return this._AppID;
            }
            set {
                if ((this._AppID != value)) {
                    this.SendPropertyChanging();
                    this._AppID = value;
                    this.SendPropertyChanged("AppID");
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_IsMedisoftAppointment", DbType="Bit")]
        public System.Nullable<bool> IsMedisoftAppointment {
            get {
                return this._IsMedisoftAppointment;
            }
            set {
                if ((this._IsMedisoftAppointment != value)) {
                    this.SendPropertyChanging();
                    this._IsMedisoftAppointment = value;
                    this.SendPropertyChanged("IsMedisoftAppointment");
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_OpenCopayBalance", DbType="Decimal(18,2)")]
        public System.Nullable<decimal> OpenCopayBalance {
            get {
                return this._OpenCopayBalance;
            }
            set {
                if ((this._OpenCopayBalance != value)) {
                    this.SendPropertyChanging();
                    this._OpenCopayBalance = value;
                    this.SendPropertyChanged("OpenCopayBalance");
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PaymentComments", DbType="VarChar(500)")]
        public string PaymentComments {
            get {
                return this._PaymentComments;
            }
            set {
                if ((this._PaymentComments != value)) {
                    this.SendPropertyChanging();
                    this._PaymentComments = value;
                    this.SendPropertyChanged("PaymentComments");
                }
            }
        }

        /// <summary>
        /// Foreign key matched against ID of tbl_In_Client_ClassificationSetup. Null means no setup
        /// is linked.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ClassificationSetupID", DbType="Decimal(18,0)")]
        public System.Nullable<decimal> ClassificationSetupID {
            get {
                return this._ClassificationSetupID;
            }
            set {
                if ((this._ClassificationSetupID != value)) {
                    // After tbl_In_Client_ClassificationSetup is loaded or assigned, a differing
                    // value throws, and the association setter becomes the way to change the key.
                    if (this._tbl_In_Client_ClassificationSetup.HasLoadedOrAssignedValue) {
                        throw new System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException();
                    }
                    this.SendPropertyChanging();
                    this._ClassificationSetupID = value;
                    this.SendPropertyChanged("ClassificationSetupID");
                }
            }
        }

        /// <summary>
        /// The check-in, check-out, report and usher times are independent nullable values. No
        /// ordering between them is enforced here.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CheckInDateTime", DbType="DateTime")]
        public System.Nullable<System.DateTime> CheckInDateTime {
            get {
                return this._CheckInDateTime;
            }
            set {
                if ((this._CheckInDateTime != value)) {
                    this.SendPropertyChanging();
                    this._CheckInDateTime = value;
                    this.SendPropertyChanged("CheckInDateTime");
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CheckOutDateTime", DbType="DateTime")]
        public System.Nullable<System.DateTime> CheckOutDateTime {
            get {
                return this._CheckOutDateTime;
            }
            set {
                if ((this._CheckOutDateTime != value)) {
                    this.SendPropertyChanging();
                    this._CheckOutDateTime = value;
                    this.SendPropertyChanged("CheckOutDateTime");
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ReportDateTime", DbType="DateTime")]
        public System.Nullable<System.DateTime> ReportDateTime {
            get {
                return this._ReportDateTime;
            }
            set {
                if ((this._ReportDateTime != value)) {
                    this.SendPropertyChanging();
                    this._ReportDateTime = value;
                    this.SendPropertyChanged("ReportDateTime");
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_UsherDateTime", DbType="DateTime")]
        public System.Nullable<System.DateTime> UsherDateTime {
            get {
                return this._UsherDateTime;
            }
            set {
                if ((this._UsherDateTime != value)) {
                    this.SendPropertyChanging();
                    this._UsherDateTime = value;
                    this.SendPropertyChanged("UsherDateTime");
                }
            }
        }

        /// <summary>
        /// CanBeNull=false tells LINQ to SQL the column is not nullable, while the property setter
        /// itself accepts any string. UpdateCheck.Never keeps the column out of the concurrency
        /// check.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_SelectedCopay", DbType="VarChar(20)", CanBeNull=false, UpdateCheck=UpdateCheck.Never)]
        public string VC_SelectedCopay {
            get {
                return this._VC_SelectedCopay;
            }
            set {
                if ((this._VC_SelectedCopay != value)) {
                    this.SendPropertyChanging();
                    this._VC_SelectedCopay = value;
                    this.SendPropertyChanged("VC_SelectedCopay");
                }
            }
        }

        /// <summary>
        /// One-to-many link. ThisKey AppointmentID is matched to each staff row's AppointmentID.
        /// With no IsForeignKey flag, this side is the parent.
        /// </summary>
        [global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_HH_Appointment_tbl_HH_Appointment_AttendingStaff", Storage="_tbl_HH_Appointment_AttendingStaffs", ThisKey="AppointmentID", OtherKey="AppointmentID")]
        public EntitySet<tbl_HH_Appointment_AttendingStaff> tbl_HH_Appointment_AttendingStaffs {
            get {
                return this._tbl_HH_Appointment_AttendingStaffs;
            }
            set {
                // Assign replaces the set's contents with those of value and keeps the same
                // collection object. The callbacks bound in the constructor therefore run for each
                // removed and each added item.
                this._tbl_HH_Appointment_AttendingStaffs.Assign(value);
            }
        }

        [global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_HH_Appointment_tbl_HH_Appointment_Resource", Storage="_tbl_HH_Appointment_Resources", ThisKey="AppointmentID", OtherKey="AppointmentID")]
        public EntitySet<tbl_HH_Appointment_Resource> tbl_HH_Appointment_Resources {
            get {
                return this._tbl_HH_Appointment_Resources;
            }
            set {
                this._tbl_HH_Appointment_Resources.Assign(value);
            }
        }

        /// <summary>
        /// Insurance rows join on a differently named child column, N_Appt_IDF, which is matched to
        /// this row's AppointmentID.
        /// </summary>
        [global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_HH_Appointment_tbl_Appointments_Patient_Insurance_Info", Storage="_tbl_Appointments_Patient_Insurance_Infos", ThisKey="AppointmentID", OtherKey="N_Appt_IDF")]
        public EntitySet<tbl_Appointments_Patient_Insurance_Info> tbl_Appointments_Patient_Insurance_Infos {
            get {
                return this._tbl_Appointments_Patient_Insurance_Infos;
            }
            set {
                this._tbl_Appointments_Patient_Insurance_Infos.Assign(value);
            }
        }

        /// <summary>
        /// Many-to-one link with IsForeignKey: EnthincityID on this row holds the parent's ID. The
        /// getter returns the EntityRef's Entity, which LINQ to SQL may load on first access.
        /// </summary>
        [global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_Ethnicity_tbl_HH_Appointment", Storage="_tbl_Ethnicity", ThisKey="EnthincityID", OtherKey="ID", IsForeignKey=true)]
        public tbl_Ethnicity tbl_Ethnicity {
            get {
                return this._tbl_Ethnicity.Entity;
            }
            set {
                // Captured before anything changes, so the old parent can still be unlinked
                // afterwards.
                tbl_Ethnicity previousValue = this._tbl_Ethnicity.Entity;
                // Enters when the target changes, and also on the first assignment even if null is
                // assigned. Example: a new appointment with EnthincityID 3 and an untouched
                // reference, set to null, still enters. The reference ends up assigned and
                // EnthincityID ends up null.
                if (((previousValue != value) 
                            || (this._tbl_Ethnicity.HasLoadedOrAssignedValue == false))) {
                    this.SendPropertyChanging();
                    // Only an existing parent needs this appointment removed from its
                    // tbl_HH_Appointments collection.
                    if ((previousValue != null)) {
                        // Entity is cleared before Remove on purpose. If the old parent's
                        // collection callback sets this reference back to null, the re-entered
                        // setter finds null equal to null with the reference already assigned, and
                        // returns at once instead of unlinking twice.
                        this._tbl_Ethnicity.Entity = null;
                        previousValue.tbl_HH_Appointments.Remove(this);
                    }
                    // The new parent is stored before Add for the same reason. A callback that
                    // assigns this appointment back to value finds nothing to change.
                    this._tbl_Ethnicity.Entity = value;
                    if ((value != null)) {
                        // Puts this row into the new parent's tbl_HH_Appointments collection, so
                        // both ends of the link agree in memory before anything is saved.
                        value.tbl_HH_Appointments.Add(this);
                        // The key is copied into the field directly, skipping the EnthincityID
                        // setter, whose guard would throw now that the reference is assigned. As a
                        // result, no separate change event is raised for EnthincityID.
                        this._EnthincityID = value.ID;
                    }
                    else {
                        // Clearing the reference clears the key too, so an appointment with no
                        // ethnicity is saved with a null column.
                        this._EnthincityID = default(Nullable<decimal>);
                    }
                    // Only the association's name is reported as changed, even though EnthincityID
                    // changed along with it.
                    this.SendPropertyChanged("tbl_Ethnicity");
                }
            }
        }

        /// <summary>
        /// Same linking pattern as tbl_Ethnicity. HealingClassificationID holds the parent's
        /// N_He_ID, the key named in OtherKey.
        /// </summary>
        [global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_Healing_Classification_tbl_HH_Appointment", Storage="_tbl_Healing_Classification", ThisKey="HealingClassificationID", OtherKey="N_He_ID", IsForeignKey=true)]
        public tbl_Healing_Classification tbl_Healing_Classification {
            get {
                return this._tbl_Healing_Classification.Entity;
            }
            set {
                tbl_Healing_Classification previousValue = this._tbl_Healing_Classification.Entity;
                if (((previousValue != value) 
                            || (this._tbl_Healing_Classification.HasLoadedOrAssignedValue == false))) {
                    this.SendPropertyChanging();
                    if ((previousValue != null)) {
                        this._tbl_Healing_Classification.Entity = null;
                        previousValue.tbl_HH_Appointments.Remove(this);
                    }
                    this._tbl_Healing_Classification.Entity = value;
                    if ((value != null)) {
                        value.tbl_HH_Appointments.Add(this);
                        // The copied key comes from N_He_ID, not from a column called ID, because
                        // that is the parent's key in this association.
                        this._HealingClassificationID = value.N_He_ID;
                    }
                    else {
                        this._HealingClassificationID = default(Nullable<decimal>);
                    }
                    this.SendPropertyChanged("tbl_Healing_Classification");
                }
            }
        }

        /// <summary>
        /// Same linking pattern. ClassificationSetupID receives the parent's ID, or null when the
        /// reference is cleared.
        /// </summary>
        [global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_ClassificationSetup_tbl_HH_Appointment", Storage="_tbl_In_Client_ClassificationSetup", ThisKey="ClassificationSetupID", OtherKey="ID", IsForeignKey=true)]
        public tbl_In_Client_ClassificationSetup tbl_In_Client_ClassificationSetup {
            get {
                return this._tbl_In_Client_ClassificationSetup.Entity;
            }
            set {
                tbl_In_Client_ClassificationSetup previousValue = this._tbl_In_Client_ClassificationSetup.Entity;
                if (((previousValue != value) 
                            || (this._tbl_In_Client_ClassificationSetup.HasLoadedOrAssignedValue == false))) {
                    this.SendPropertyChanging();
                    if ((previousValue != null)) {
                        this._tbl_In_Client_ClassificationSetup.Entity = null;
                        previousValue.tbl_HH_Appointments.Remove(this);
                    }
                    this._tbl_In_Client_ClassificationSetup.Entity = value;
                    if ((value != null)) {
                        value.tbl_HH_Appointments.Add(this);
                        this._ClassificationSetupID = value.ID;
                    }
                    else {
                        this._ClassificationSetupID = default(Nullable<decimal>);
                    }
                    this.SendPropertyChanged("tbl_In_Client_ClassificationSetup");
                }
            }
        }

        /// <summary>
        /// Same linking pattern. ProviderID receives the parent's N_PRO_ID, or null when the
        /// reference is cleared.
        /// </summary>
        [global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_Provider_tbl_HH_Appointment", Storage="_tbl_In_Client_Provider", ThisKey="ProviderID", OtherKey="N_PRO_ID", IsForeignKey=true)]
        public tbl_In_Client_Provider tbl_In_Client_Provider {
            get {
                return this._tbl_In_Client_Provider.Entity;
            }
            set {
                tbl_In_Client_Provider previousValue = this._tbl_In_Client_Provider.Entity;
                if (((previousValue != value) 
                            || (this._tbl_In_Client_Provider.HasLoadedOrAssignedValue == false))) {
                    this.SendPropertyChanging();
                    if ((previousValue != null)) {
                        this._tbl_In_Client_Provider.Entity = null;
                        previousValue.tbl_HH_Appointments.Remove(this);
                    }
                    this._tbl_In_Client_Provider.Entity = value;
                    if ((value != null)) {
                        value.tbl_HH_Appointments.Add(this);
                        this._ProviderID = value.N_PRO_ID;
                    }
                    else {
                        this._ProviderID = default(Nullable<decimal>);
                    }
                    this.SendPropertyChanged("tbl_In_Client_Provider");
                }
            }
        }

        /// <summary>
        /// Same linking pattern. ReferringProviderID receives the parent's ID, or null when the
        /// reference is cleared.
        /// </summary>
        [global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_ReferringProvider_tbl_HH_Appointment", Storage="_tbl_In_Client_ReferringProvider", ThisKey="ReferringProviderID", OtherKey="ID", IsForeignKey=true)]
        public tbl_In_Client_ReferringProvider tbl_In_Client_ReferringProvider {
            get {
                return this._tbl_In_Client_ReferringProvider.Entity;
            }
            set {
                tbl_In_Client_ReferringProvider previousValue = this._tbl_In_Client_ReferringProvider.Entity;
                if (((previousValue != value) 
                            || (this._tbl_In_Client_ReferringProvider.HasLoadedOrAssignedValue == false))) {
                    this.SendPropertyChanging();
                    if ((previousValue != null)) {
                        this._tbl_In_Client_ReferringProvider.Entity = null;
                        previousValue.tbl_HH_Appointments.Remove(this);
                    }
                    this._tbl_In_Client_ReferringProvider.Entity = value;
                    if ((value != null)) {
                        value.tbl_HH_Appointments.Add(this);
                        this._ReferringProviderID = value.ID;
                    }
                    else {
                        this._ReferringProviderID = default(Nullable<decimal>);
                    }
                    this.SendPropertyChanged("tbl_In_Client_ReferringProvider");
                }
            }
        }

        /// <summary>
        /// Same linking pattern, with one difference: PatientID is non-nullable, so the cleared
        /// state below is a number, not null.
        /// </summary>
        [global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_Patient_tbl_HH_Appointment", Storage="_tbl_Patient", ThisKey="PatientID", OtherKey="N_Patient_ID", IsForeignKey=true)]
        public tbl_Patient tbl_Patient {
            get {
                return this._tbl_Patient.Entity;
            }
            set {
                tbl_Patient previousValue = this._tbl_Patient.Entity;
                if (((previousValue != value) 
                            || (this._tbl_Patient.HasLoadedOrAssignedValue == false))) {
                    this.SendPropertyChanging();
                    if ((previousValue != null)) {
                        this._tbl_Patient.Entity = null;
                        previousValue.tbl_HH_Appointments.Remove(this);
                    }
                    this._tbl_Patient.Entity = value;
                    if ((value != null)) {
                        value.tbl_HH_Appointments.Add(this);
                        // PatientID takes the parent's N_Patient_ID, bypassing the guarded setter
                        // in the same way as the other associations.
                        this._PatientID = value.N_Patient_ID;
                    }
                    else {
                        // PatientID cannot hold null, so assigning null to tbl_Patient leaves
                        // PatientID at 0 until another patient is assigned.
                        this._PatientID = default(decimal);
                    }
                    this.SendPropertyChanged("tbl_Patient");
                }
            }
        }

        /// <summary>
        /// Same linking pattern. RaceID receives the parent's ID, or null when the reference is
        /// cleared.
        /// </summary>
        [global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_Race_tbl_HH_Appointment", Storage="_tbl_Race", ThisKey="RaceID", OtherKey="ID", IsForeignKey=true)]
        public tbl_Race tbl_Race {
            get {
                return this._tbl_Race.Entity;
            }
            set {
                tbl_Race previousValue = this._tbl_Race.Entity;
                if (((previousValue != value) 
                            || (this._tbl_Race.HasLoadedOrAssignedValue == false))) {
                    this.SendPropertyChanging();
                    if ((previousValue != null)) {
                        this._tbl_Race.Entity = null;
                        previousValue.tbl_HH_Appointments.Remove(this);
                    }
                    this._tbl_Race.Entity = value;
                    if ((value != null)) {
                        value.tbl_HH_Appointments.Add(this);
                        this._RaceID = value.ID;
                    }
                    else {
                        this._RaceID = default(Nullable<decimal>);
                    }
                    this.SendPropertyChanged("tbl_Race");
                }
            }
        }
        
        /// <summary>
        /// Raised by every setter and by every collection callback before a write, always with the
        /// empty shared arguments.
        /// </summary>
        public event PropertyChangingEventHandler PropertyChanging;
        
        /// <summary>
        /// Raised after each scalar or reference write, carrying the changed property's name, for
        /// data binding and other observers.
        /// </summary>
        public event PropertyChangedEventHandler PropertyChanged;
        
        /// <summary>
        /// Virtual, so a subclass can extend or replace the notification. With no subscribers it
        /// does nothing.
        /// </summary>
        protected virtual void SendPropertyChanging() {
            if ((this.PropertyChanging != null)) {
                this.PropertyChanging(this, emptyChangingEventArgs);
            }
        }
        
        /// <summary>
        /// Builds new arguments on every call, unlike the shared changing arguments, because each
        /// one carries its own property name.
        /// </summary>
        protected virtual void SendPropertyChanged(String propertyName) {
            if ((this.PropertyChanged != null)) {
                this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
            }
        }
        
        /// <summary>
        /// Run by the AttendingStaffs set when a row is added, including through Assign. The
        /// appointment first announces a change, then points the row's back reference at itself, so
        /// the row agrees with the collection.
        /// </summary>
        private void attach_tbl_HH_Appointment_AttendingStaffs(tbl_HH_Appointment_AttendingStaff entity) {
            // Raising PropertyChanging here lets a tracker snapshot this appointment, because its
            // set of children is changing even though no column of its own is.
            this.SendPropertyChanging();
            entity.tbl_HH_Appointment = this;
        }
        
        /// <summary>
        /// Run when a staff row leaves the set. It nulls the row's back reference, so the row no
        /// longer points at this appointment.
        /// </summary>
        private void detach_tbl_HH_Appointment_AttendingStaffs(tbl_HH_Appointment_AttendingStaff entity) {
            this.SendPropertyChanging();
            entity.tbl_HH_Appointment = null;
        }
        
        /// <summary>
        /// Same attach step for resource rows: announce the change, then point the row's
        /// tbl_HH_Appointment at this appointment.
        /// </summary>
        private void attach_tbl_HH_Appointment_Resources(tbl_HH_Appointment_Resource entity) {
            this.SendPropertyChanging();
            entity.tbl_HH_Appointment = this;
        }
        
        /// <summary>
        /// Same detach step for resource rows, clearing the row's back reference after the change
        /// is announced.
        /// </summary>
        private void detach_tbl_HH_Appointment_Resources(tbl_HH_Appointment_Resource entity) {
            this.SendPropertyChanging();
            entity.tbl_HH_Appointment = null;
        }
        
        /// <summary>
        /// Same attach step for insurance rows, whose link to this appointment runs through
        /// N_Appt_IDF.
        /// </summary>
        private void attach_tbl_Appointments_Patient_Insurance_Infos(tbl_Appointments_Patient_Insurance_Info entity) {
            this.SendPropertyChanging();
            entity.tbl_HH_Appointment = this;
        }
        
        /// <summary>
        /// Same detach step for insurance rows. The back reference is set to null after
        /// PropertyChanging is raised on this appointment.
        /// </summary>
        private void detach_tbl_Appointments_Patient_Insurance_Infos(tbl_Appointments_Patient_Insurance_Info entity) {
            this.SendPropertyChanging();
            entity.tbl_HH_Appointment = null;
        }
    }
}
