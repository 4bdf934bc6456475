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

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_In_Client_Alternate_Location")]
	public class tbl_In_Client_Alternate_Location : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_ALOC_ID;
		
		private System.Nullable<decimal> _N_Client_IDF;
		
		private string _VC_NPI;
		
		private string _VC_CLIA;
		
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
		
		private string _VC_Name;
		
		private string _VC_Con_Name;
		
		private string _VC_Location_Code;
		
		private string _ColorCode;
		
		private string _ColorName;
		
		private EntityRef<tbl_In_Client> _tbl_In_Client;
		
		public tbl_In_Client_Alternate_Location()
		{
			this._tbl_In_Client = default(EntityRef<tbl_In_Client>);
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_ALOC_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_ALOC_ID
		{
			get
			{
				return this._N_ALOC_ID;
			}
			set
			{
				if ((this._N_ALOC_ID != value))
				{
					this.SendPropertyChanging();
					this._N_ALOC_ID = value;
					this.SendPropertyChanged("N_ALOC_ID");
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
					if (this._tbl_In_Client.HasLoadedOrAssignedValue)
					{
						throw new System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException();
					}
					this.SendPropertyChanging();
					this._N_Client_IDF = value;
					this.SendPropertyChanged("N_Client_IDF");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_NPI", DbType="VarChar(50)")]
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_CLIA", DbType="VarChar(50)")]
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_PO_Box", DbType="VarChar(10)")]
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
					this.SendPropertyChanging();
					this._VC_PO_Box = value;
					this.SendPropertyChanged("VC_PO_Box");
				}
			}
		}
		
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Name", DbType="VarChar(100)")]
		public string VC_Name
		{
			get
			{
				return this._VC_Name;
			}
			set
			{
				if ((this._VC_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_Name = value;
					this.SendPropertyChanged("VC_Name");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Con_Name", DbType="VarChar(100)")]
		public string VC_Con_Name
		{
			get
			{
				return this._VC_Con_Name;
			}
			set
			{
				if ((this._VC_Con_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_Con_Name = value;
					this.SendPropertyChanged("VC_Con_Name");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Location_Code", DbType="VarChar(100)")]
		public string VC_Location_Code
		{
			get
			{
				return this._VC_Location_Code;
			}
			set
			{
				if ((this._VC_Location_Code != value))
				{
					this.SendPropertyChanging();
					this._VC_Location_Code = value;
					this.SendPropertyChanged("VC_Location_Code");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ColorCode", DbType="Varchar(10)")]
		public string ColorCode
		{
			get
			{
				return this._ColorCode;
			}
			set
			{
				if ((this._ColorCode != value))
				{
					this.SendPropertyChanging();
					this._ColorCode = value;
					this.SendPropertyChanged("ColorCode");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ColorName", DbType="Varchar(50)")]
		public string ColorName
		{
			get
			{
				return this._ColorName;
			}
			set
			{
				if ((this._ColorName != value))
				{
					this.SendPropertyChanging();
					this._ColorName = value;
					this.SendPropertyChanged("ColorName");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_tbl_In_Client_Alternate_Location", Storage="_tbl_In_Client", ThisKey="N_Client_IDF", OtherKey="N_Client_ID", IsForeignKey=true)]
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
						previousValue.tbl_In_Client_Alternate_Locations.Remove(this);
					}
					this._tbl_In_Client.Entity = value;
					if ((value != null))
					{
						value.tbl_In_Client_Alternate_Locations.Add(this);
						this._N_Client_IDF = value.N_Client_ID;
					}
					else
					{
						this._N_Client_IDF = default(Nullable<decimal>);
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
	}
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_In_Client_ClassificationSetup")]
	public class tbl_In_Client_ClassificationSetup : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _ID;
		
		private decimal _ClientID;
		
		private decimal _ProviderID;
		
		private decimal _LocationID;
		
		private System.Nullable<System.DateTime> _StartDate;
		
		private System.Nullable<System.DateTime> _StartTime;
		
		private System.Nullable<System.DateTime> _EndDate;
		
		private System.Nullable<System.DateTime> _EndTime;
		
		private System.Nullable<int> _DaysOfWeek;
		
		private string _Color;
		
		private System.DateTime _LastUpdatedAt;
		
		private decimal _LastUpdatedBy;
		
		private EntitySet<tbl_HH_Appointment> _tbl_HH_Appointments;
		
		private EntitySet<tbl_In_Client_ClassificationSetupSubItem> _tbl_In_Client_ClassificationSetupSubItems;
		
		private EntityRef<tbl_In_Client> _tbl_In_Client;
		
		private EntityRef<tbl_In_Client_Provider> _tbl_In_Client_Provider;
		
		public tbl_In_Client_ClassificationSetup()
		{
			this._tbl_HH_Appointments = new EntitySet<tbl_HH_Appointment>(new Action<tbl_HH_Appointment>(this.attach_tbl_HH_Appointments), new Action<tbl_HH_Appointment>(this.detach_tbl_HH_Appointments));
			this._tbl_In_Client_ClassificationSetupSubItems = new EntitySet<tbl_In_Client_ClassificationSetupSubItem>(new Action<tbl_In_Client_ClassificationSetupSubItem>(this.attach_tbl_In_Client_ClassificationSetupSubItems), new Action<tbl_In_Client_ClassificationSetupSubItem>(this.detach_tbl_In_Client_ClassificationSetupSubItems));
			this._tbl_In_Client = default(EntityRef<tbl_In_Client>);
			this._tbl_In_Client_Provider = default(EntityRef<tbl_In_Client_Provider>);
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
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
					this.SendPropertyChanging();
					this._ID = value;
					this.SendPropertyChanged("ID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ClientID", DbType="Decimal(18,0) NOT NULL")]
		public decimal ClientID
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
					this.SendPropertyChanging();
					this._ClientID = value;
					this.SendPropertyChanged("ClientID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ProviderID", DbType="Decimal(18,0) NOT NULL")]
		public decimal ProviderID
		{
			get
			{
				return this._ProviderID;
			}
			set
			{
				if ((this._ProviderID != value))
				{
					if (this._tbl_In_Client_Provider.HasLoadedOrAssignedValue)
					{
						throw new System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException();
					}
					this.SendPropertyChanging();
					this._ProviderID = value;
					this.SendPropertyChanged("ProviderID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_LocationID", DbType="Decimal(18,0) NOT NULL")]
		public decimal LocationID
		{
			get
			{
				return this._LocationID;
			}
			set
			{
				if ((this._LocationID != value))
				{
					this.SendPropertyChanging();
					this._LocationID = value;
					this.SendPropertyChanged("LocationID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_StartDate", DbType="DateTime")]
		public System.Nullable<System.DateTime> StartDate
		{
			get
			{
				return this._StartDate;
			}
			set
			{
				if ((this._StartDate != value))
				{
					this.SendPropertyChanging();
					this._StartDate = value;
					this.SendPropertyChanged("StartDate");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_StartTime", DbType="DateTime")]
		public System.Nullable<System.DateTime> StartTime
		{
			get
			{
				return this._StartTime;
			}
			set
			{
				if ((this._StartTime != value))
				{
					this.SendPropertyChanging();
					this._StartTime = value;
					this.SendPropertyChanged("StartTime");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EndDate", DbType="DateTime")]
		public System.Nullable<System.DateTime> EndDate
		{
			get
			{
				return this._EndDate;
			}
			set
			{
				if ((this._EndDate != value))
				{
					this.SendPropertyChanging();
					this._EndDate = value;
					this.SendPropertyChanged("EndDate");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EndTime", DbType="DateTime")]
		public System.Nullable<System.DateTime> EndTime
		{
			get
			{
				return this._EndTime;
			}
			set
			{
				if ((this._EndTime != value))
				{
					this.SendPropertyChanging();
					this._EndTime = value;
					this.SendPropertyChanged("EndTime");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_DaysOfWeek", DbType="Int")]
		public System.Nullable<int> DaysOfWeek
		{
			get
			{
				return this._DaysOfWeek;
			}
			set
			{
				if ((this._DaysOfWeek != value))
				{
					this.SendPropertyChanging();
					this._DaysOfWeek = value;
					this.SendPropertyChanged("DaysOfWeek");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Color", DbType="VarChar(50) NOT NULL", CanBeNull=false)]
		public string Color
		{
			get
			{
				return this._Color;
			}
			set
			{
				if ((this._Color != value))
				{
					this.SendPropertyChanging();
					this._Color = value;
					this.SendPropertyChanged("Color");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_LastUpdatedAt", DbType="DateTime NOT NULL")]
		public System.DateTime LastUpdatedAt
		{
			get
			{
				return this._LastUpdatedAt;
			}
			set
			{
				if ((this._LastUpdatedAt != value))
				{
					this.SendPropertyChanging();
					this._LastUpdatedAt = value;
					this.SendPropertyChanged("LastUpdatedAt");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_LastUpdatedBy", DbType="Decimal(18,0) NOT NULL")]
		public decimal LastUpdatedBy
		{
			get
			{
				return this._LastUpdatedBy;
			}
			set
			{
				if ((this._LastUpdatedBy != value))
				{
					this.SendPropertyChanging();
					this._LastUpdatedBy = value;
					this.SendPropertyChanged("LastUpdatedBy");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_ClassificationSetup_tbl_HH_Appointment", Storage="_tbl_HH_Appointments", ThisKey="ID", OtherKey="ClassificationSetupID")]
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
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_ClassificationSetup_tbl_In_Client_ClassificationSetupSubItem", Storage="_tbl_In_Client_ClassificationSetupSubItems", ThisKey="ID", OtherKey="ClassificationSetupID")]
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
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_tbl_In_Client_ClassificationSetup", Storage="_tbl_In_Client", ThisKey="ClientID", OtherKey="N_Client_ID", IsForeignKey=true)]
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
						previousValue.tbl_In_Client_ClassificationSetups.Remove(this);
					}
					this._tbl_In_Client.Entity = value;
					if ((value != null))
					{
						value.tbl_In_Client_ClassificationSetups.Add(this);
						this._ClientID = value.N_Client_ID;
					}
					else
					{
						this._ClientID = default(decimal);
					}
					this.SendPropertyChanged("tbl_In_Client");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_Provider_tbl_In_Client_ClassificationSetup", Storage="_tbl_In_Client_Provider", ThisKey="ProviderID", OtherKey="N_PRO_ID", IsForeignKey=true)]
		public tbl_In_Client_Provider tbl_In_Client_Provider
		{
			get
			{
				return this._tbl_In_Client_Provider.Entity;
			}
			set
			{
				tbl_In_Client_Provider previousValue = this._tbl_In_Client_Provider.Entity;
				if (((previousValue != value) 
							|| (this._tbl_In_Client_Provider.HasLoadedOrAssignedValue == false)))
				{
					this.SendPropertyChanging();
					if ((previousValue != null))
					{
						this._tbl_In_Client_Provider.Entity = null;
						previousValue.tbl_In_Client_ClassificationSetups.Remove(this);
					}
					this._tbl_In_Client_Provider.Entity = value;
					if ((value != null))
					{
						value.tbl_In_Client_ClassificationSetups.Add(this);
						this._ProviderID = value.N_PRO_ID;
					}
					else
					{
						this._ProviderID = default(decimal);
					}
					this.SendPropertyChanged("tbl_In_Client_Provider");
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
			entity.tbl_In_Client_ClassificationSetup = this;
		}
		
		private void detach_tbl_HH_Appointments(tbl_HH_Appointment entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client_ClassificationSetup = null;
		}
		
		private void attach_tbl_In_Client_ClassificationSetupSubItems(tbl_In_Client_ClassificationSetupSubItem entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client_ClassificationSetup = this;
		}
		
		private void detach_tbl_In_Client_ClassificationSetupSubItems(tbl_In_Client_ClassificationSetupSubItem entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client_ClassificationSetup = null;
		}
	}
}
#pragma warning restore 1591
