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

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_In_Client_ReferringProvider")]
	public partial class tbl_In_Client_ReferringProvider : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _ID;
		
		private string _LastName;
		
		private string _FirstName;
		
		private System.Nullable<decimal> _ClientID;
		
		private string _VC_NPI;
		
		private EntitySet<tbl_HH_Appointment> _tbl_HH_Appointments;
		
		private EntityRef<tbl_In_Client> _tbl_In_Client;
		
    #region Extensibility Method Definitions
    partial void OnLoaded();
    partial void OnValidate(System.Data.Linq.ChangeAction action);
    partial void OnCreated();
    partial void OnIDChanging(decimal value);
    partial void OnIDChanged();
    partial void OnLastNameChanging(string value);
    partial void OnLastNameChanged();
    partial void OnFirstNameChanging(string value);
    partial void OnFirstNameChanged();
    partial void OnClientIDChanging(System.Nullable<decimal> value);
    partial void OnClientIDChanged();
    partial void OnVC_NPIChanging(string value);
    partial void OnVC_NPIChanged();
    #endregion
		
		public tbl_In_Client_ReferringProvider()
		{
			this._tbl_HH_Appointments = new EntitySet<tbl_HH_Appointment>(new Action<tbl_HH_Appointment>(this.attach_tbl_HH_Appointments), new Action<tbl_HH_Appointment>(this.detach_tbl_HH_Appointments));
			this._tbl_In_Client = default(EntityRef<tbl_In_Client>);
			OnCreated();
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ID", DbType="Decimal(18,0) NOT NULL", IsPrimaryKey=true)]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_LastName", DbType="NVarChar(250)")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public string LastName
		{
			get
			{
				return this._LastName;
			}
			set
			{
				if ((this._LastName != value))
				{
					this.OnLastNameChanging(value);
					this.SendPropertyChanging();
					this._LastName = value;
					this.SendPropertyChanged("LastName");
					this.OnLastNameChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_FirstName", DbType="NVarChar(250)")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public string FirstName
		{
			get
			{
				return this._FirstName;
			}
			set
			{
				if ((this._FirstName != value))
				{
					this.OnFirstNameChanging(value);
					this.SendPropertyChanging();
					this._FirstName = value;
					this.SendPropertyChanged("FirstName");
					this.OnFirstNameChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ClientID", DbType="Decimal(18,0)")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public System.Nullable<decimal> ClientID
		{
			get
			{
				return this._ClientID;
			}
			set
			{
				if ((this._ClientID != value))
				{
					if (this._tbl_In_Client.HasLoadedOrAssignedValue)
					{
						throw new System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException();
					}
					this.OnClientIDChanging(value);
					this.SendPropertyChanging();
					this._ClientID = value;
					this.SendPropertyChanged("ClientID");
					this.OnClientIDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_NPI", DbType="VarChar(5000)")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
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
					this.OnVC_NPIChanging(value);
					this.SendPropertyChanging();
					this._VC_NPI = value;
					this.SendPropertyChanged("VC_NPI");
					this.OnVC_NPIChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_ReferringProvider_tbl_HH_Appointment", Storage="_tbl_HH_Appointments", ThisKey="ID", OtherKey="ReferringProviderID")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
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
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_tbl_In_Client_ReferringProvider", Storage="_tbl_In_Client", ThisKey="ClientID", OtherKey="N_Client_ID", IsForeignKey=true)]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public tbl_In_Client tbl_In_Client
		{
			get
			{
				return this._tbl_In_Client.Entity;
			}
			set
			{
				tbl_In_Client previousValue = this._tbl_In_Client.Entity;
				if (((previousValue != value) 
							|| (this._tbl_In_Client.HasLoadedOrAssignedValue == false)))
				{
					this.SendPropertyChanging();
					if ((previousValue != null))
					{
						this._tbl_In_Client.Entity = null;
						previousValue.tbl_In_Client_ReferringProviders.Remove(this);
					}
					this._tbl_In_Client.Entity = value;
					if ((value != null))
					{
						value.tbl_In_Client_ReferringProviders.Add(this);
						this._ClientID = value.N_Client_ID;
					}
					else
					{
						this._ClientID = default(Nullable<decimal>);
					}
					this.SendPropertyChanged("tbl_In_Client");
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
		
		private void attach_tbl_HH_Appointments(tbl_HH_Appointment entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client_ReferringProvider = this;
		}
		
		private void detach_tbl_HH_Appointments(tbl_HH_Appointment entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client_ReferringProvider = null;
		}
	}

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_In_Client_Remit_Address")]
	public partial class tbl_In_Client_Remit_Address
	{
		
		private decimal _N_RA_ID;
		
		private System.Nullable<decimal> _N_Client_IDF;
		
		private string _VC_Re_Client_Name;
		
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
		
		private System.Nullable<System.DateTime> _SDT_Start_Date;
		
		private System.Nullable<System.DateTime> _SDT_End_Date;
		
    #region Extensibility Method Definitions
    partial void OnLoaded();
    partial void OnValidate(System.Data.Linq.ChangeAction action);
    partial void OnCreated();
    partial void ON_N_RA_IDChanging(decimal value);
    partial void ON_N_RA_IDChanged();
    partial void ON_N_Client_IDFChanging(System.Nullable<decimal> value);
    partial void ON_N_Client_IDFChanged();
    partial void OnVC_Re_Client_NameChanging(string value);
    partial void OnVC_Re_Client_NameChanged();
    partial void OnVC_Address_1Changing(string value);
    partial void OnVC_Address_1Changed();
    partial void OnVC_Address_2Changing(string value);
    partial void OnVC_Address_2Changed();
    partial void OnVC_CountryChanging(string value);
    partial void OnVC_CountryChanged();
    partial void OnVC_PO_BoxChanging(string value);
    partial void OnVC_PO_BoxChanged();
    partial void OnVC_Zip_CodeChanging(string value);
    partial void OnVC_Zip_CodeChanged();
    partial void OnVC_StateChanging(string value);
    partial void OnVC_StateChanged();
    partial void OnVC_CityChanging(string value);
    partial void OnVC_CityChanged();
    partial void OnVC_Phone1Changing(string value);
    partial void OnVC_Phone1Changed();
    partial void OnVC_Phone_Type1Changing(string value);
    partial void OnVC_Phone_Type1Changed();
    partial void OnVC_Phone2Changing(string value);
    partial void OnVC_Phone2Changed();
    partial void OnVC_Phone_Type2Changing(string value);
    partial void OnVC_Phone_Type2Changed();
    partial void OnVC_Phone3Changing(string value);
    partial void OnVC_Phone3Changed();
    partial void OnVC_Phone_Type3Changing(string value);
    partial void OnVC_Phone_Type3Changed();
    partial void OnSDT_Start_DateChanging(System.Nullable<System.DateTime> value);
    partial void OnSDT_Start_DateChanged();
    partial void OnSDT_End_DateChanging(System.Nullable<System.DateTime> value);
    partial void OnSDT_End_DateChanged();
    #endregion
		
		public tbl_In_Client_Remit_Address()
		{
			OnCreated();
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_RA_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public decimal N_RA_ID
		{
			get
			{
				return this._N_RA_ID;
			}
			set
			{
				if ((this._N_RA_ID != value))
				{
					this.ON_N_RA_IDChanging(value);
					this._N_RA_ID = value;
					this.ON_N_RA_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Client_IDF", DbType="Decimal(18,0)")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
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
					this.ON_N_Client_IDFChanging(value);
					this._N_Client_IDF = value;
					this.ON_N_Client_IDFChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Re_Client_Name", DbType="VarChar(50)")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public string VC_Re_Client_Name
		{
			get
			{
				return this._VC_Re_Client_Name;
			}
			set
			{
				if ((this._VC_Re_Client_Name != value))
				{
					this.OnVC_Re_Client_NameChanging(value);
					this._VC_Re_Client_Name = value;
					this.OnVC_Re_Client_NameChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Address_1", DbType="VarChar(75)")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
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
					this.OnVC_Address_1Changing(value);
					this._VC_Address_1 = value;
					this.OnVC_Address_1Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Address_2", DbType="VarChar(75)")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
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
					this.OnVC_Address_2Changing(value);
					this._VC_Address_2 = value;
					this.OnVC_Address_2Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Country", DbType="VarChar(30)")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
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
					this.OnVC_CountryChanging(value);
					this._VC_Country = value;
					this.OnVC_CountryChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_PO_Box", DbType="VarChar(10)")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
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
					this.OnVC_PO_BoxChanging(value);
					this._VC_PO_Box = value;
					this.OnVC_PO_BoxChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Zip_Code", DbType="VarChar(10)")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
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
					this.OnVC_Zip_CodeChanging(value);
					this._VC_Zip_Code = value;
					this.OnVC_Zip_CodeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_State", DbType="VarChar(30)")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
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
					this.OnVC_StateChanging(value);
					this._VC_State = value;
					this.OnVC_StateChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_City", DbType="VarChar(50)")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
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
					this.OnVC_CityChanging(value);
					this._VC_City = value;
					this.OnVC_CityChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Phone1", DbType="VarChar(20)")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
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
					this.OnVC_Phone1Changing(value);
					this._VC_Phone1 = value;
					this.OnVC_Phone1Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Phone_Type1", DbType="VarChar(15)")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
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
					this.OnVC_Phone_Type1Changing(value);
					this._VC_Phone_Type1 = value;
					this.OnVC_Phone_Type1Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Phone2", DbType="VarChar(20)")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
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
					this.OnVC_Phone2Changing(value);
					this._VC_Phone2 = value;
					this.OnVC_Phone2Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Phone_Type2", DbType="VarChar(15)")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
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
					this.OnVC_Phone_Type2Changing(value);
					this._VC_Phone_Type2 = value;
					this.OnVC_Phone_Type2Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Phone3", DbType="VarChar(20)")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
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
					this.OnVC_Phone3Changing(value);
					this._VC_Phone3 = value;
					this.OnVC_Phone3Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Phone_Type3", DbType="VarChar(15)")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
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
					this.OnVC_Phone_Type3Changing(value);
					this._VC_Phone_Type3 = value;
					this.OnVC_Phone_Type3Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Start_Date", DbType="SmallDateTime")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public System.Nullable<System.DateTime> SDT_Start_Date
		{
			get
			{
				return this._SDT_Start_Date;
			}
			set
			{
				if ((this._SDT_Start_Date != value))
				{
					this.OnSDT_Start_DateChanging(value);
					this._SDT_Start_Date = value;
					this.OnSDT_Start_DateChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_End_Date", DbType="SmallDateTime")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public System.Nullable<System.DateTime> SDT_End_Date
		{
			get
			{
				return this._SDT_End_Date;
			}
			set
			{
				if ((this._SDT_End_Date != value))
				{
					this.OnSDT_End_DateChanging(value);
					this._SDT_End_Date = value;
					this.OnSDT_End_DateChanged();
				}
			}
		}
	}

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_In_Client_Resource")]
	public partial class tbl_In_Client_Resource : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _ID;
		
		private string _Name;
		
		private System.Nullable<decimal> _ClientID;
		
		private EntitySet<tbl_HH_Appointment_Resource> _tbl_HH_Appointment_Resources;
		
		private EntityRef<tbl_In_Client> _tbl_In_Client;
		
    #region Extensibility Method Definitions
    partial void OnLoaded();
    partial void OnValidate(System.Data.Linq.ChangeAction action);
    partial void OnCreated();
    partial void OnIDChanging(decimal value);
    partial void OnIDChanged();
    partial void OnNameChanging(string value);
    partial void OnNameChanged();
    partial void OnClientIDChanging(System.Nullable<decimal> value);
    partial void OnClientIDChanged();
    #endregion
		
		public tbl_In_Client_Resource()
		{
			this._tbl_HH_Appointment_Resources = new EntitySet<tbl_HH_Appointment_Resource>(new Action<tbl_HH_Appointment_Resource>(this.attach_tbl_HH_Appointment_Resources), new Action<tbl_HH_Appointment_Resource>(this.detach_tbl_HH_Appointment_Resources));
			this._tbl_In_Client = default(EntityRef<tbl_In_Client>);
			OnCreated();
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ID", DbType="Decimal(18,0) NOT NULL", IsPrimaryKey=true)]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Name", DbType="NVarChar(250) NOT NULL", CanBeNull=false)]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public string Name
		{
			get
			{
				return this._Name;
			}
			set
			{
				if ((this._Name != value))
				{
					this.OnNameChanging(value);
					this.SendPropertyChanging();
					this._Name = value;
					this.SendPropertyChanged("Name");
					this.OnNameChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ClientID", DbType="Decimal(18,0)")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public System.Nullable<decimal> ClientID
		{
			get
			{
				return this._ClientID;
			}
			set
			{
				if ((this._ClientID != value))
				{
					if (this._tbl_In_Client.HasLoadedOrAssignedValue)
					{
						throw new System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException();
					}
					this.OnClientIDChanging(value);
					this.SendPropertyChanging();
					this._ClientID = value;
					this.SendPropertyChanged("ClientID");
					this.OnClientIDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_Resource_tbl_HH_Appointment_Resource", Storage="_tbl_HH_Appointment_Resources", ThisKey="ID", OtherKey="ResourceID")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public EntitySet<tbl_HH_Appointment_Resource> tbl_HH_Appointment_Resources
		{
			get
			{
				return this._tbl_HH_Appointment_Resources;
			}
			set
			{
				this._tbl_HH_Appointment_Resources.Assign(value);
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_tbl_In_Client_Resource", Storage="_tbl_In_Client", ThisKey="ClientID", OtherKey="N_Client_ID", IsForeignKey=true)]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public tbl_In_Client tbl_In_Client
		{
			get
			{
				return this._tbl_In_Client.Entity;
			}
			set
			{
				tbl_In_Client previousValue = this._tbl_In_Client.Entity;
				if (((previousValue != value) 
							|| (this._tbl_In_Client.HasLoadedOrAssignedValue == false)))
				{
					this.SendPropertyChanging();
					if ((previousValue != null))
					{
						this._tbl_In_Client.Entity = null;
						previousValue.tbl_In_Client_Resources.Remove(this);
					}
					this._tbl_In_Client.Entity = value;
					if ((value != null))
					{
						value.tbl_In_Client_Resources.Add(this);
						this._ClientID = value.N_Client_ID;
					}
					else
					{
						this._ClientID = default(Nullable<decimal>);
					}
					this.SendPropertyChanged("tbl_In_Client");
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
		
		private void attach_tbl_HH_Appointment_Resources(tbl_HH_Appointment_Resource entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client_Resource = this;
		}
		
		private void detach_tbl_HH_Appointment_Resources(tbl_HH_Appointment_Resource entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client_Resource = null;
		}
	}

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_In_Client_Staff")]
	public partial class tbl_In_Client_Staff : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _ID;
		
		private string _FirstName;
		
		private string _LastName;
		
		private System.Nullable<decimal> _ClientID;
		
		private EntitySet<tbl_HH_Appointment_AttendingStaff> _tbl_HH_Appointment_AttendingStaffs;
		
		private EntityRef<tbl_In_Client> _tbl_In_Client;
		
    #region Extensibility Method Definitions
    partial void OnLoaded();
    partial void OnValidate(System.Data.Linq.ChangeAction action);
    partial void OnCreated();
    partial void OnIDChanging(decimal value);
    partial void OnIDChanged();
    partial void OnFirstNameChanging(string value);
    partial void OnFirstNameChanged();
    partial void OnLastNameChanging(string value);
    partial void OnLastNameChanged();
    partial void OnClientIDChanging(System.Nullable<decimal> value);
    partial void OnClientIDChanged();
    #endregion
		
		public tbl_In_Client_Staff()
		{
			this._tbl_HH_Appointment_AttendingStaffs = new EntitySet<tbl_HH_Appointment_AttendingStaff>(new Action<tbl_HH_Appointment_AttendingStaff>(this.attach_tbl_HH_Appointment_AttendingStaffs), new Action<tbl_HH_Appointment_AttendingStaff>(this.detach_tbl_HH_Appointment_AttendingStaffs));
			this._tbl_In_Client = default(EntityRef<tbl_In_Client>);
			OnCreated();
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ID", DbType="Decimal(18,0) NOT NULL", IsPrimaryKey=true)]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_FirstName", DbType="NVarChar(250)")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public string FirstName
		{
			get
			{
				return this._FirstName;
			}
			set
			{
				if ((this._FirstName != value))
				{
					this.OnFirstNameChanging(value);
					this.SendPropertyChanging();
					this._FirstName = value;
					this.SendPropertyChanged("FirstName");
					this.OnFirstNameChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_LastName", DbType="NVarChar(250)")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public string LastName
		{
			get
			{
				return this._LastName;
			}
			set
			{
				if ((this._LastName != value))
				{
					this.OnLastNameChanging(value);
					this.SendPropertyChanging();
					this._LastName = value;
					this.SendPropertyChanged("LastName");
					this.OnLastNameChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ClientID", DbType="Decimal(18,0)")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public System.Nullable<decimal> ClientID
		{
			get
			{
				return this._ClientID;
			}
			set
			{
				if ((this._ClientID != value))
				{
					if (this._tbl_In_Client.HasLoadedOrAssignedValue)
					{
						throw new System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException();
					}
					this.OnClientIDChanging(value);
					this.SendPropertyChanging();
					this._ClientID = value;
					this.SendPropertyChanged("ClientID");
					this.OnClientIDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_Staff_tbl_HH_Appointment_AttendingStaff", Storage="_tbl_HH_Appointment_AttendingStaffs", ThisKey="ID", OtherKey="AttendeesStaffID")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public EntitySet<tbl_HH_Appointment_AttendingStaff> tbl_HH_Appointment_AttendingStaffs
		{
			get
			{
				return this._tbl_HH_Appointment_AttendingStaffs;
			}
			set
			{
				this._tbl_HH_Appointment_AttendingStaffs.Assign(value);
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_tbl_In_Client_Staff", Storage="_tbl_In_Client", ThisKey="ClientID", OtherKey="N_Client_ID", IsForeignKey=true)]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public tbl_In_Client tbl_In_Client
		{
			get
			{
				return this._tbl_In_Client.Entity;
			}
			set
			{
				tbl_In_Client previousValue = this._tbl_In_Client.Entity;
				if (((previousValue != value) 
							|| (this._tbl_In_Client.HasLoadedOrAssignedValue == false)))
				{
					this.SendPropertyChanging();
					if ((previousValue != null))
					{
						this._tbl_In_Client.Entity = null;
						previousValue.tbl_In_Client_Staffs.Remove(this);
					}
					this._tbl_In_Client.Entity = value;
					if ((value != null))
					{
						value.tbl_In_Client_Staffs.Add(this);
						this._ClientID = value.N_Client_ID;
					}
					else
					{
						this._ClientID = default(Nullable<decimal>);
					}
					this.SendPropertyChanged("tbl_In_Client");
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
		
		private void attach_tbl_HH_Appointment_AttendingStaffs(tbl_HH_Appointment_AttendingStaff entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client_Staff = this;
		}
		
		private void detach_tbl_HH_Appointment_AttendingStaffs(tbl_HH_Appointment_AttendingStaff entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client_Staff = null;
		}
	}
}
#pragma warning restore 1591
