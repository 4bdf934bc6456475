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

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Race")]
	public class tbl_Race : INotifyPropertyChanging, INotifyPropertyChanged
	{
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _ID;
		
		private string _Name;
		
		private System.Nullable<decimal> _ClientID;
		
		private bool _CanDelete;
		
		private bool _ISShortList;
		
		private System.Nullable<decimal> _HealthFusion_ID;
		
		private EntitySet<tbl_HH_Appointment> _tbl_HH_Appointments;
		
		private EntityRef<tbl_In_Client> _tbl_In_Client;

		public tbl_Race()
		{
			this._tbl_HH_Appointments = new EntitySet<tbl_HH_Appointment>(new Action<tbl_HH_Appointment>(this.attach_tbl_HH_Appointments), new Action<tbl_HH_Appointment>(this.detach_tbl_HH_Appointments));
			this._tbl_In_Client = default(EntityRef<tbl_In_Client>);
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Name", DbType="VarChar(50)")]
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
					this.SendPropertyChanging();
					this._Name = value;
					this.SendPropertyChanged("Name");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ClientID", DbType="Decimal(18,0)")]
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
					this.SendPropertyChanging();
					this._ClientID = value;
					this.SendPropertyChanged("ClientID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CanDelete", DbType="Bit NOT NULL")]
		public bool CanDelete
		{
			get
			{
				return this._CanDelete;
			}
			set
			{
				if ((this._CanDelete != value))
				{
					this.SendPropertyChanging();
					this._CanDelete = value;
					this.SendPropertyChanged("CanDelete");
				}
			}
		}

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_ISShortList", DbType = "Bit NOT NULL")]
        public bool ISShortList
        {
            get
            {
                return this._ISShortList;
            }
            set
            {
                if ((this._ISShortList != value))
                {
                    this.SendPropertyChanging();
                    this._ISShortList = value;
                    this.SendPropertyChanged("ISShortList");
                }
            }
        }
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_HealthFusion_ID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> HealthFusion_ID
		{
			get
			{
				return this._HealthFusion_ID;
			}
			set
			{
				if ((this._HealthFusion_ID != value))
				{
					this.SendPropertyChanging();
					this._HealthFusion_ID = value;
					this.SendPropertyChanged("HealthFusion_ID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_Race_tbl_HH_Appointment", Storage="_tbl_HH_Appointments", ThisKey="ID", OtherKey="RaceID")]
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
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_tbl_Race", Storage="_tbl_In_Client", ThisKey="ClientID", OtherKey="N_Client_ID", IsForeignKey=true)]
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
						previousValue.tbl_Races.Remove(this);
					}
					this._tbl_In_Client.Entity = value;
					if ((value != null))
					{
						value.tbl_Races.Add(this);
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
			entity.tbl_Race = this;
		}
		
		private void detach_tbl_HH_Appointments(tbl_HH_Appointment entity)
		{
			this.SendPropertyChanging();
			entity.tbl_Race = null;
		}
	}
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Reason_Codes")]
	public class tbl_Reason_Code : INotifyPropertyChanging, INotifyPropertyChanged
	{
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_Reason_ID;
		
		private string _VC_Reason_Code;
		
		private string _VC_Reason_Description;
		
		private System.Nullable<bool> _B_Reason_Deleted;
		
		public tbl_Reason_Code()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Reason_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_Reason_ID
		{
			get
			{
				return this._N_Reason_ID;
			}
			set
			{
				if ((this._N_Reason_ID != value))
				{
					this.SendPropertyChanging();
					this._N_Reason_ID = value;
					this.SendPropertyChanged("N_Reason_ID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Reason_Code", DbType="VarChar(10)")]
		public string VC_Reason_Code
		{
			get
			{
				return this._VC_Reason_Code;
			}
			set
			{
				if ((this._VC_Reason_Code != value))
				{
					this.SendPropertyChanging();
					this._VC_Reason_Code = value;
					this.SendPropertyChanged("VC_Reason_Code");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Reason_Description", DbType="VarChar(100)")]
		public string VC_Reason_Description
		{
			get
			{
				return this._VC_Reason_Description;
			}
			set
			{
				if ((this._VC_Reason_Description != value))
				{
					this.SendPropertyChanging();
					this._VC_Reason_Description = value;
					this.SendPropertyChanged("VC_Reason_Description");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Reason_Deleted", DbType="Bit")]
		public System.Nullable<bool> B_Reason_Deleted
		{
			get
			{
				return this._B_Reason_Deleted;
			}
			set
			{
				if ((this._B_Reason_Deleted != value))
				{
					this.SendPropertyChanging();
					this._B_Reason_Deleted = value;
					this.SendPropertyChanged("B_Reason_Deleted");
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
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Resources_Link")]
	public class tbl_Resources_Link : INotifyPropertyChanging, INotifyPropertyChanged
	{
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private int _ID;
		
		private string _Text;
		
		private string _Url;

		public tbl_Resources_Link()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ID", DbType="Int NOT NULL", IsPrimaryKey=true)]
		public int ID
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Text", DbType="NVarChar(250)")]
		public string Text
		{
			get
			{
				return this._Text;
			}
			set
			{
				if ((this._Text != value))
				{
					this.SendPropertyChanging();
					this._Text = value;
					this.SendPropertyChanged("Text");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Url", DbType="NVarChar(500)")]
		public string Url
		{
			get
			{
				return this._Url;
			}
			set
			{
				if ((this._Url != value))
				{
					this.SendPropertyChanging();
					this._Url = value;
					this.SendPropertyChanged("Url");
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
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Saved_Search")]
	public class tbl_Saved_Search : INotifyPropertyChanging, INotifyPropertyChanged
	{
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_Saved_Search_ID;
		
		private string _VC_User_Login_IDF;
		
		private byte _TI_Module_IDF;
		
		private System.DateTime _SDT_Saved_Search_Creation_Date;
		
		private string _VC_Saved_Search_Name;
		
		private bool _B_Saved_Search_Is_Public;
		
		private string _VC_Saved_Search_Desc;
		
		private System.Nullable<decimal> _N_Client_IDF;
		
		public tbl_Saved_Search()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Saved_Search_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_Saved_Search_ID
		{
			get
			{
				return this._N_Saved_Search_ID;
			}
			set
			{
				if ((this._N_Saved_Search_ID != value))
				{
					this.SendPropertyChanging();
					this._N_Saved_Search_ID = value;
					this.SendPropertyChanged("N_Saved_Search_ID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Login_IDF", DbType="VarChar(20) NOT NULL", CanBeNull=false)]
		public string VC_User_Login_IDF
		{
			get
			{
				return this._VC_User_Login_IDF;
			}
			set
			{
				if ((this._VC_User_Login_IDF != value))
				{
					this.SendPropertyChanging();
					this._VC_User_Login_IDF = value;
					this.SendPropertyChanged("VC_User_Login_IDF");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_TI_Module_IDF", DbType="TinyInt NOT NULL")]
		public byte TI_Module_IDF
		{
			get
			{
				return this._TI_Module_IDF;
			}
			set
			{
				if ((this._TI_Module_IDF != value))
				{
					this.SendPropertyChanging();
					this._TI_Module_IDF = value;
					this.SendPropertyChanged("TI_Module_IDF");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Saved_Search_Creation_Date", DbType="SmallDateTime NOT NULL")]
		public System.DateTime SDT_Saved_Search_Creation_Date
		{
			get
			{
				return this._SDT_Saved_Search_Creation_Date;
			}
			set
			{
				if ((this._SDT_Saved_Search_Creation_Date != value))
				{
					this.SendPropertyChanging();
					this._SDT_Saved_Search_Creation_Date = value;
					this.SendPropertyChanged("SDT_Saved_Search_Creation_Date");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Saved_Search_Name", DbType="VarChar(100) NOT NULL", CanBeNull=false)]
		public string VC_Saved_Search_Name
		{
			get
			{
				return this._VC_Saved_Search_Name;
			}
			set
			{
				if ((this._VC_Saved_Search_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_Saved_Search_Name = value;
					this.SendPropertyChanged("VC_Saved_Search_Name");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Saved_Search_Is_Public", DbType="Bit NOT NULL")]
		public bool B_Saved_Search_Is_Public
		{
			get
			{
				return this._B_Saved_Search_Is_Public;
			}
			set
			{
				if ((this._B_Saved_Search_Is_Public != value))
				{
					this.SendPropertyChanging();
					this._B_Saved_Search_Is_Public = value;
					this.SendPropertyChanged("B_Saved_Search_Is_Public");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Saved_Search_Desc", DbType="VarChar(250)")]
		public string VC_Saved_Search_Desc
		{
			get
			{
				return this._VC_Saved_Search_Desc;
			}
			set
			{
				if ((this._VC_Saved_Search_Desc != value))
				{
					this.SendPropertyChanging();
					this._VC_Saved_Search_Desc = value;
					this.SendPropertyChanged("VC_Saved_Search_Desc");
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
					this.SendPropertyChanging();
					this._N_Client_IDF = value;
					this.SendPropertyChanged("N_Client_IDF");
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
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Saved_Search_Criteria")]
	public class tbl_Saved_Search_Criteria
	{
		private decimal _N_Saved_Search_IDF;
		
		private string _VC_Saved_Search_Criteria_Field_Text;
		
		private string _VC_Saved_Search_Criteria_Field_Value;
		
		private string _VC_Saved_Search_Criteria_List_Text;
		
		private string _VC_Saved_Search_Criteria_Operator;
		
		private string _VC_Saved_Search_Criteria_First_Value;
		
		private string _VC_Saved_Search_Criteria_Second_Value;
		
		private string _VC_Saved_Search_Criteria_Query;
		
		private byte _TI_Saved_Search_Criteria_Sequence;
		
		public tbl_Saved_Search_Criteria()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Saved_Search_IDF", DbType="Decimal(18,0) NOT NULL")]
		public decimal N_Saved_Search_IDF
		{
			get
			{
				return this._N_Saved_Search_IDF;
			}
			set
			{
				if ((this._N_Saved_Search_IDF != value))
				{
					this._N_Saved_Search_IDF = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Saved_Search_Criteria_Field_Text", DbType="VarChar(50) NOT NULL", CanBeNull=false)]
		public string VC_Saved_Search_Criteria_Field_Text
		{
			get
			{
				return this._VC_Saved_Search_Criteria_Field_Text;
			}
			set
			{
				if ((this._VC_Saved_Search_Criteria_Field_Text != value))
				{
					this._VC_Saved_Search_Criteria_Field_Text = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Saved_Search_Criteria_Field_Value", DbType="VarChar(50) NOT NULL", CanBeNull=false)]
		public string VC_Saved_Search_Criteria_Field_Value
		{
			get
			{
				return this._VC_Saved_Search_Criteria_Field_Value;
			}
			set
			{
				if ((this._VC_Saved_Search_Criteria_Field_Value != value))
				{
					this._VC_Saved_Search_Criteria_Field_Value = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Saved_Search_Criteria_List_Text", DbType="VarChar(5000)")]
		public string VC_Saved_Search_Criteria_List_Text
		{
			get
			{
				return this._VC_Saved_Search_Criteria_List_Text;
			}
			set
			{
				if ((this._VC_Saved_Search_Criteria_List_Text != value))
				{
					this._VC_Saved_Search_Criteria_List_Text = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Saved_Search_Criteria_Operator", DbType="VarChar(50) NOT NULL", CanBeNull=false)]
		public string VC_Saved_Search_Criteria_Operator
		{
			get
			{
				return this._VC_Saved_Search_Criteria_Operator;
			}
			set
			{
				if ((this._VC_Saved_Search_Criteria_Operator != value))
				{
					this._VC_Saved_Search_Criteria_Operator = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Saved_Search_Criteria_First_Value", DbType="VarChar(5000)")]
		public string VC_Saved_Search_Criteria_First_Value
		{
			get
			{
				return this._VC_Saved_Search_Criteria_First_Value;
			}
			set
			{
				if ((this._VC_Saved_Search_Criteria_First_Value != value))
				{
					this._VC_Saved_Search_Criteria_First_Value = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Saved_Search_Criteria_Second_Value", DbType="VarChar(50)")]
		public string VC_Saved_Search_Criteria_Second_Value
		{
			get
			{
				return this._VC_Saved_Search_Criteria_Second_Value;
			}
			set
			{
				if ((this._VC_Saved_Search_Criteria_Second_Value != value))
				{
					this._VC_Saved_Search_Criteria_Second_Value = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Saved_Search_Criteria_Query", DbType="VarChar(5000)")]
		public string VC_Saved_Search_Criteria_Query
		{
			get
			{
				return this._VC_Saved_Search_Criteria_Query;
			}
			set
			{
				if ((this._VC_Saved_Search_Criteria_Query != value))
				{
					this._VC_Saved_Search_Criteria_Query = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_TI_Saved_Search_Criteria_Sequence", DbType="TinyInt NOT NULL")]
		public byte TI_Saved_Search_Criteria_Sequence
		{
			get
			{
				return this._TI_Saved_Search_Criteria_Sequence;
			}
			set
			{
				if ((this._TI_Saved_Search_Criteria_Sequence != value))
				{
					this._TI_Saved_Search_Criteria_Sequence = value;
				}
			}
		}
	}
}
#pragma warning restore 1591
