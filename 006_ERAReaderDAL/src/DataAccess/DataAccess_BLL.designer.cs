#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Collections.Generic;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Healing_Classification")]
	public partial class tbl_Healing_Classification : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_He_ID;
		
		private string _VC_He_Sp;
		
		private string _VC_He_Name;
		
		private EntitySet<tbl_HH_Appointment> _tbl_HH_Appointments;
		
		private EntitySet<tbl_In_Client_ClassificationSetupSubItem> _tbl_In_Client_ClassificationSetupSubItems;
		
    #region Extensibility Method Definitions
    partial void OnLoaded();
    partial void OnValidate(global::System.Data.Linq.ChangeAction action);
    partial void OnCreated();
    partial void OnN_He_IDChanging(decimal value);
    partial void OnN_He_IDChanged();
    partial void OnVC_He_SpChanging(string value);
    partial void OnVC_He_SpChanged();
    partial void OnVC_He_NameChanging(string value);
    partial void OnVC_He_NameChanged();
    #endregion

		public tbl_Healing_Classification()
		{
			this._tbl_HH_Appointments = new EntitySet<tbl_HH_Appointment>(new Action<tbl_HH_Appointment>(this.attach_tbl_HH_Appointments), new Action<tbl_HH_Appointment>(this.detach_tbl_HH_Appointments));
			this._tbl_In_Client_ClassificationSetupSubItems = new EntitySet<tbl_In_Client_ClassificationSetupSubItem>(new Action<tbl_In_Client_ClassificationSetupSubItem>(this.attach_tbl_In_Client_ClassificationSetupSubItems), new Action<tbl_In_Client_ClassificationSetupSubItem>(this.detach_tbl_In_Client_ClassificationSetupSubItems));
			OnCreated();
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_He_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_He_ID
		{
			get
			{
				return this._N_He_ID;
			}
			set
			{
				if ((this._N_He_ID != value))
				{
					this.OnN_He_IDChanging(value);
					this.SendPropertyChanging();
					this._N_He_ID = value;
					this.SendPropertyChanged("N_He_ID");
					this.OnN_He_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_He_Sp", DbType="VarChar(100)")]
		public string VC_He_Sp
		{
			get
			{
				return this._VC_He_Sp;
			}
			set
			{
				if ((this._VC_He_Sp != value))
				{
					this.OnVC_He_SpChanging(value);
					this.SendPropertyChanging();
					this._VC_He_Sp = value;
					this.SendPropertyChanged("VC_He_Sp");
					this.OnVC_He_SpChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_He_Name", DbType="VarChar(100)")]
		public string VC_He_Name
		{
			get
			{
				return this._VC_He_Name;
			}
			set
			{
				if ((this._VC_He_Name != value))
				{
					this.OnVC_He_NameChanging(value);
					this.SendPropertyChanging();
					this._VC_He_Name = value;
					this.SendPropertyChanged("VC_He_Name");
					this.OnVC_He_NameChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_Healing_Classification_tbl_HH_Appointment", Storage="_tbl_HH_Appointments", ThisKey="N_He_ID", OtherKey="HealingClassificationID")]
		public EntitySet<tbl_HH_Appointment> tbl_HH_Appointments
		{
			get
			{
				return this._tbl_HH_Appointments;
			}
			set
			{
				this._tbl_HH_Appointments.Assign(value);
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_Healing_Classification_tbl_In_Client_ClassificationSetupSubItem", Storage="_tbl_In_Client_ClassificationSetupSubItems", ThisKey="N_He_ID", OtherKey="HealingClassificationID")]
		public EntitySet<tbl_In_Client_ClassificationSetupSubItem> tbl_In_Client_ClassificationSetupSubItems
		{
			get
			{
				return this._tbl_In_Client_ClassificationSetupSubItems;
			}
			set
			{
				this._tbl_In_Client_ClassificationSetupSubItems.Assign(value);
			}
		}
		
		public event PropertyChangingEventHandler PropertyChanging;
		
		public event PropertyChangedEventHandler PropertyChanged;
		
		protected virtual void SendPropertyChanging()
		{
			if ((this.PropertyChanging != null))
			{
				this.PropertyChanging(this, emptyChangingEventArgs);
			}
		}
		
		protected virtual void SendPropertyChanged(String propertyName)
		{
			if ((this.PropertyChanged != null))
			{
				this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
			}
		}
		
		private void attach_tbl_HH_Appointments(tbl_HH_Appointment entity)
		{
			this.SendPropertyChanging();
			entity.tbl_Healing_Classification = this;
		}
		
		private void detach_tbl_HH_Appointments(tbl_HH_Appointment entity)
		{
			this.SendPropertyChanging();
			entity.tbl_Healing_Classification = null;
		}
		
		private void attach_tbl_In_Client_ClassificationSetupSubItems(tbl_In_Client_ClassificationSetupSubItem entity)
		{
			this.SendPropertyChanging();
			entity.tbl_Healing_Classification = this;
		}
		
		private void detach_tbl_In_Client_ClassificationSetupSubItems(tbl_In_Client_ClassificationSetupSubItem entity)
		{
			this.SendPropertyChanging();
			entity.tbl_Healing_Classification = null;
		}
	}
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_HH_Appointment_AttendingStaff")]
	public partial class tbl_HH_Appointment_AttendingStaff : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _ID;
		
		private decimal _AppointmentID;
		
		private System.Nullable<decimal> _AttendeesStaffID;
		
		private EntityRef<tbl_HH_Appointment> _tbl_HH_Appointment;
		
		private EntityRef<tbl_In_Client_Staff> _tbl_In_Client_Staff;
		
    #region Extensibility Method Definitions
    partial void OnLoaded();
    partial void OnValidate(global::System.Data.Linq.ChangeAction action);
    partial void OnCreated();
    partial void OnIDChanging(decimal value);
    partial void OnIDChanged();
    partial void OnAppointmentIDChanging(decimal value);
    partial void OnAppointmentIDChanged();
    partial void OnAttendeesStaffIDChanging(decimal? value);
    partial void OnAttendeesStaffIDChanged();
    #endregion
		
		public tbl_HH_Appointment_AttendingStaff()
		{
			this._tbl_HH_Appointment = default(EntityRef<tbl_HH_Appointment>);
			this._tbl_In_Client_Staff = default(EntityRef<tbl_In_Client_Staff>);
			OnCreated();
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ID", DbType="Decimal(18,0) NOT NULL", IsPrimaryKey=true)]
		public decimal ID
		{
			get
			{
				return this._ID;
			}
			set
			{
				if ((this._ID != value))
				{
					this.OnIDChanging(value);
					this.SendPropertyChanging();
					this._ID = value;
					this.SendPropertyChanged("ID");
					this.OnIDChanged();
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
					if (this._tbl_HH_Appointment.HasLoadedOrAssignedValue)
					{
						throw new System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException();
					}
					this.OnAppointmentIDChanging(value);
					this.SendPropertyChanging();
					this._AppointmentID = value;
					this.SendPropertyChanged("AppointmentID");
					this.OnAppointmentIDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AttendeesStaffID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> AttendeesStaffID
		{
			get
			{
				return this._AttendeesStaffID;
			}
			set
			{
				if ((this._AttendeesStaffID != value))
				{
					if (this._tbl_In_Client_Staff.HasLoadedOrAssignedValue)
					{
						throw new System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException();
					}
					this.OnAttendeesStaffIDChanging(value);
					this.SendPropertyChanging();
					this._AttendeesStaffID = value;
					this.SendPropertyChanged("AttendeesStaffID");
					this.OnAttendeesStaffIDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_HH_Appointment_tbl_HH_Appointment_AttendingStaff", Storage="_tbl_HH_Appointment", ThisKey="AppointmentID", OtherKey="AppointmentID", IsForeignKey=true)]
		public tbl_HH_Appointment tbl_HH_Appointment
		{
			get
			{
				return this._tbl_HH_Appointment.Entity;
			}
			set
			{
				tbl_HH_Appointment previousValue = this._tbl_HH_Appointment.Entity;
				if (((previousValue != value) 
							|| (this._tbl_HH_Appointment.HasLoadedOrAssignedValue == false)))
				{
					this.SendPropertyChanging();
					if ((previousValue != null))
					{
						this._tbl_HH_Appointment.Entity = null;
						previousValue.tbl_HH_Appointment_AttendingStaffs.Remove(this);
					}
					this._tbl_HH_Appointment.Entity = value;
					if ((value != null))
					{
						value.tbl_HH_Appointment_AttendingStaffs.Add(this);
						this._AppointmentID = value.AppointmentID;
					}
					else
					{
						this._AppointmentID = default(decimal);
					}
					this.SendPropertyChanged("tbl_HH_Appointment");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_Staff_tbl_HH_Appointment_AttendingStaff", Storage="_tbl_In_Client_Staff", ThisKey="AttendeesStaffID", OtherKey="ID", IsForeignKey=true)]
		public tbl_In_Client_Staff tbl_In_Client_Staff
		{
			get
			{
				return this._tbl_In_Client_Staff.Entity;
			}
			set
			{
				tbl_In_Client_Staff previousValue = this._tbl_In_Client_Staff.Entity;
				if (((previousValue != value) 
							|| (this._tbl_In_Client_Staff.HasLoadedOrAssignedValue == false)))
				{
					this.SendPropertyChanging();
					if ((previousValue != null))
					{
						this._tbl_In_Client_Staff.Entity = null;
						previousValue.tbl_HH_Appointment_AttendingStaffs.Remove(this);
					}
					this._tbl_In_Client_Staff.Entity = value;
					if ((value != null))
					{
						value.tbl_HH_Appointment_AttendingStaffs.Add(this);
						this._AttendeesStaffID = value.ID;
					}
					else
					{
						this._AttendeesStaffID = default(Nullable<decimal>);
					}
					this.SendPropertyChanged("tbl_In_Client_Staff");
				}
			}
		}
		
		public event PropertyChangingEventHandler PropertyChanging;
		
		public event PropertyChangedEventHandler PropertyChanged;
		
		protected virtual void SendPropertyChanging()
		{
			if ((this.PropertyChanging != null))
			{
				this.PropertyChanging(this, emptyChangingEventArgs);
			}
		}
		
		protected virtual void SendPropertyChanged(String propertyName)
		{
			if ((this.PropertyChanged != null))
			{
				this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
			}
		}
	}
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_HH_Appointment_Instances")]
	public partial class tbl_HH_Appointment_Instance : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _AppointmentInstanceID;
		
		private decimal _AppointmentID;
		
		private System.DateTime _StartDateTime;
		
		private System.DateTime _EndDateTime;
		
		private System.Nullable<System.DateTime> _InsertTimestamp;
		
		private System.Nullable<System.DateTime> _UpdateTimestamp;
		
    #region Extensibility Method Definitions
    partial void OnLoaded();
    partial void OnValidate(global::System.Data.Linq.ChangeAction action);
    partial void OnCreated();
    partial void OnAppointmentInstanceIDChanging(decimal value);
    partial void OnAppointmentInstanceIDChanged();
    partial void OnAppointmentIDChanging(decimal value);
    partial void OnAppointmentIDChanged();
    partial void OnStartDateTimeChanging(System.DateTime value);
    partial void OnStartDateTimeChanged();
    partial void OnEndDateTimeChanging(System.DateTime value);
    partial void OnEndDateTimeChanged();
    partial void OnInsertTimestampChanging(System.Nullable<System.DateTime> value);
    partial void OnInsertTimestampChanged();
    partial void OnUpdateTimestampChanging(System.Nullable<System.DateTime> value);
    partial void OnUpdateTimestampChanged();
    #endregion
		
		public tbl_HH_Appointment_Instance()
		{
			OnCreated();
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AppointmentInstanceID", DbType="Decimal(18,0) NOT NULL", IsPrimaryKey=true)]
		public decimal AppointmentInstanceID
		{
			get
			{
				return this._AppointmentInstanceID;
			}
			set
			{
				if ((this._AppointmentInstanceID != value))
				{
					this.OnAppointmentInstanceIDChanging(value);
					this.SendPropertyChanging();
					this._AppointmentInstanceID = value;
					this.SendPropertyChanged("AppointmentInstanceID");
					this.OnAppointmentInstanceIDChanged();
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
					this.OnAppointmentIDChanging(value);
					this.SendPropertyChanging();
					this._AppointmentID = value;
					this.SendPropertyChanged("AppointmentID");
					this.OnAppointmentIDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_StartDateTime", DbType="DateTime NOT NULL")]
		public System.DateTime StartDateTime
		{
			get
			{
				return this._StartDateTime;
			}
			set
			{
				if ((this._StartDateTime != value))
				{
					this.OnStartDateTimeChanging(value);
					this.SendPropertyChanging();
					this._StartDateTime = value;
					this.SendPropertyChanged("StartDateTime");
					this.OnStartDateTimeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EndDateTime", DbType="DateTime NOT NULL")]
		public System.DateTime EndDateTime
		{
			get
			{
				return this._EndDateTime;
			}
			set
			{
				if ((this._EndDateTime != value))
				{
					this.OnEndDateTimeChanging(value);
					this.SendPropertyChanging();
					this._EndDateTime = value;
					this.SendPropertyChanged("EndDateTime");
					this.OnEndDateTimeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_InsertTimestamp", DbType="DateTime")]
		public System.Nullable<System.DateTime> InsertTimestamp
		{
			get
			{
				return this._InsertTimestamp;
			}
			set
			{
				if ((this._InsertTimestamp != value))
				{
					this.OnInsertTimestampChanging(value);
					this.SendPropertyChanging();
					this._InsertTimestamp = value;
					this.SendPropertyChanged("InsertTimestamp");
					this.OnInsertTimestampChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_UpdateTimestamp", DbType="DateTime")]
		public System.Nullable<System.DateTime> UpdateTimestamp
		{
			get
			{
				return this._UpdateTimestamp;
			}
			set
			{
				if ((this._UpdateTimestamp != value))
				{
					this.OnUpdateTimestampChanging(value);
					this.SendPropertyChanging();
					this._UpdateTimestamp = value;
					this.SendPropertyChanged("UpdateTimestamp");
					this.OnUpdateTimestampChanged();
				}
			}
		}
		
		public event PropertyChangingEventHandler PropertyChanging;
		
		public event PropertyChangedEventHandler PropertyChanged;
		
		protected virtual void SendPropertyChanging()
		{
			if ((this.PropertyChanging != null))
			{
				this.PropertyChanging(this, emptyChangingEventArgs);
			}
		}
		
		protected virtual void SendPropertyChanged(String propertyName)
		{
			if ((this.PropertyChanged != null))
			{
				this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
			}
		}
	}
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_HH_Appointment_Resource")]
	public partial class tbl_HH_Appointment_Resource : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _ID;
		
		private System.Nullable<decimal> _AppointmentID;
		
		private System.Nullable<decimal> _ResourceID;
		
		private EntityRef<tbl_HH_Appointment> _tbl_HH_Appointment;
		
		private EntityRef<tbl_In_Client_Resource> _tbl_In_Client_Resource;
		
    #region Extensibility Method Definitions
    partial void OnLoaded();
    partial void OnValidate(global::System.Data.Linq.ChangeAction action);
    partial void OnCreated();
    partial void OnIDChanging(decimal value);
    partial void OnIDChanged();
    partial void OnAppointmentIDChanging(decimal? value);
    partial void OnAppointmentIDChanged();
    partial void OnResourceIDChanging(decimal? value);
    partial void OnResourceIDChanged();
    #endregion
		
		public tbl_HH_Appointment_Resource()
		{
			this._tbl_HH_Appointment = default(EntityRef<tbl_HH_Appointment>);
			this._tbl_In_Client_Resource = default(EntityRef<tbl_In_Client_Resource>);
			OnCreated();
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ID", DbType="Decimal(18,0) NOT NULL", IsPrimaryKey=true)]
		public decimal ID
		{
			get
			{
				return this._ID;
			}
			set
			{
				if ((this._ID != value))
				{
					this.OnIDChanging(value);
					this.SendPropertyChanging();
					this._ID = value;
					this.SendPropertyChanged("ID");
					this.OnIDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AppointmentID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> AppointmentID
		{
			get
			{
				return this._AppointmentID;
			}
			set
			{
				if ((this._AppointmentID != value))
				{
					if (this._tbl_HH_Appointment.HasLoadedOrAssignedValue)
					{
						throw new System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException();
					}
					this.OnAppointmentIDChanging(value);
					this.SendPropertyChanging();
					this._AppointmentID = value;
					this.SendPropertyChanged("AppointmentID");
					this.OnAppointmentIDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ResourceID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> ResourceID
		{
			get
			{
				return this._ResourceID;
			}
			set
			{
				if ((this._ResourceID != value))
				{
					if (this._tbl_In_Client_Resource.HasLoadedOrAssignedValue)
					{
						throw new System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException();
					}
					this.OnResourceIDChanging(value);
					this.SendPropertyChanging();
					this._ResourceID = value;
					this.SendPropertyChanged("ResourceID");
					this.OnResourceIDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_HH_Appointment_tbl_HH_Appointment_Resource", Storage="_tbl_HH_Appointment", ThisKey="AppointmentID", OtherKey="AppointmentID", IsForeignKey=true)]
		public tbl_HH_Appointment tbl_HH_Appointment
		{
			get
			{
				return this._tbl_HH_Appointment.Entity;
			}
			set
			{
				tbl_HH_Appointment previousValue = this._tbl_HH_Appointment.Entity;
				if (((previousValue != value) 
							|| (this._tbl_HH_Appointment.HasLoadedOrAssignedValue == false)))
				{
					this.SendPropertyChanging();
					if ((previousValue != null))
					{
						this._tbl_HH_Appointment.Entity = null;
						previousValue.tbl_HH_Appointment_Resources.Remove(this);
					}
					this._tbl_HH_Appointment.Entity = value;
					if ((value != null))
					{
						value.tbl_HH_Appointment_Resources.Add(this);
						this._AppointmentID = value.AppointmentID;
					}
					else
					{
						this._AppointmentID = default(Nullable<decimal>);
					}
					this.SendPropertyChanged("tbl_HH_Appointment");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_Resource_tbl_HH_Appointment_Resource", Storage="_tbl_In_Client_Resource", ThisKey="ResourceID", OtherKey="ID", IsForeignKey=true)]
		public tbl_In_Client_Resource tbl_In_Client_Resource
		{
			get
			{
				return this._tbl_In_Client_Resource.Entity;
			}
			set
			{
				tbl_In_Client_Resource previousValue = this._tbl_In_Client_Resource.Entity;
				if (((previousValue != value) 
							|| (this._tbl_In_Client_Resource.HasLoadedOrAssignedValue == false)))
				{
					this.SendPropertyChanging();
					if ((previousValue != null))
					{
						this._tbl_In_Client_Resource.Entity = null;
						previousValue.tbl_HH_Appointment_Resources.Remove(this);
					}
					this._tbl_In_Client_Resource.Entity = value;
					if ((value != null))
					{
						value.tbl_HH_Appointment_Resources.Add(this);
						this._ResourceID = value.ID;
					}
					else
					{
						this._ResourceID = default(Nullable<decimal>);
					}
					this.SendPropertyChanged("tbl_In_Client_Resource");
				}
			}
		}
		
		public event PropertyChangingEventHandler PropertyChanging;
		
		public event PropertyChangedEventHandler PropertyChanged;
		
		protected virtual void SendPropertyChanging()
		{
			if ((this.PropertyChanging != null))
			{
				this.PropertyChanging(this, emptyChangingEventArgs);
			}
		}
		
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
