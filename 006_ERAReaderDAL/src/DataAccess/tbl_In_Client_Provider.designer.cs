namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Collections.Generic;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_In_Client_Provider")]
	public class tbl_In_Client_Provider : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_PRO_ID;
		
		private System.Nullable<decimal> _N_Client_IDF;
		
		private string _VC_Salutation;
		
		private string _VC_First_Name;
		
		private string _VC_Last_Name;
		
		private string _VC_Gender;
		
		private string _SDT_DOB;
		
		private string _VC_SSN;
		
		private string _VC_Credentials;
		
		private string _VC_Speciality_Taxonomy;
		
		private string _VC_Practice_Type;
		
		private string _VC_AX_Provider_ID;
		
		private string _VC_Phone1;
		
		private string _VC_Phone_Type1;
		
		private string _VC_Phone2;
		
		private string _VC_Phone_Type2;
		
		private string _VC_Phone3;
		
		private string _VC_Phone_Type3;
		
		private string _VC_Email_ID;
		
		private string _VC_NPI;
		
		private string _VC_Tax_ID;
		
		private string _VC_CLIA_Location;
		
		private string _VC_Licence_State;
		
		private string _VC_DEA_State;
		
		private string _VC_CDS_State;
		
		private string _VC_CHAQ_State;
		
		private string _VC_Middle_Name;
		
		private string _VC_IM;
		
		private string _VC_PRO;
		
		private string _VC_HA;
		
		private string _VC_Provider_Code;
		
		private System.Nullable<bool> _B_Is_CPA;
		
		private System.Nullable<System.DateTime> _SDT_Effective_Date;
		
		private System.Nullable<System.DateTime> _SDT_Termination_Date;
		
		private System.Nullable<System.DateTime> _SDT_DateFrom;
		
		private System.Nullable<System.DateTime> _SDT_DateTo;
		
		private string _Medisoft_Code;
		
		private string _VC_Code;
		
		private bool _IsDefault;
		
		private EntitySet<tbl_HH_Appointment> _tbl_HH_Appointments;
		
		private EntitySet<tbl_HH_Copay_History> _tbl_HH_Copay_Histories;
		
		private EntitySet<tbl_In_Client_ClassificationSetup> _tbl_In_Client_ClassificationSetups;
		
		private EntityRef<tbl_In_Client> _tbl_In_Client;

		public tbl_In_Client_Provider()
		{
			this._tbl_HH_Appointments = new EntitySet<tbl_HH_Appointment>(new Action<tbl_HH_Appointment>(this.attach_tbl_HH_Appointments), new Action<tbl_HH_Appointment>(this.detach_tbl_HH_Appointments));
			this._tbl_HH_Copay_Histories = new EntitySet<tbl_HH_Copay_History>(new Action<tbl_HH_Copay_History>(this.attach_tbl_HH_Copay_Histories), new Action<tbl_HH_Copay_History>(this.detach_tbl_HH_Copay_Histories));
			this._tbl_In_Client_ClassificationSetups = new EntitySet<tbl_In_Client_ClassificationSetup>(new Action<tbl_In_Client_ClassificationSetup>(this.attach_tbl_In_Client_ClassificationSetups), new Action<tbl_In_Client_ClassificationSetup>(this.detach_tbl_In_Client_ClassificationSetups));
			this._tbl_In_Client = default(EntityRef<tbl_In_Client>);
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_PRO_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_PRO_ID
		{
			get
			{
				return this._N_PRO_ID;
			}
			set
			{
				if ((this._N_PRO_ID != value))
				{
					this.SendPropertyChanging();
					this._N_PRO_ID = value;
					this.SendPropertyChanged("N_PRO_ID");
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
					this.SendPropertyChanging();
					this._VC_Salutation = value;
					this.SendPropertyChanged("VC_Salutation");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_First_Name", DbType="VarChar(5000)")]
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
					this.SendPropertyChanging();
					this._VC_First_Name = value;
					this.SendPropertyChanged("VC_First_Name");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Last_Name", DbType="VarChar(5000)")]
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
					this.SendPropertyChanging();
					this._VC_Last_Name = value;
					this.SendPropertyChanged("VC_Last_Name");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Gender", DbType="VarChar(15)")]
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
					this.SendPropertyChanging();
					this._VC_Gender = value;
					this.SendPropertyChanged("VC_Gender");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_DOB", DbType="VarChar(5000)")]
		public string SDT_DOB
		{
			get
			{
				return this._SDT_DOB;
			}
			set
			{
				if ((this._SDT_DOB != value))
				{
					this.SendPropertyChanging();
					this._SDT_DOB = value;
					this.SendPropertyChanged("SDT_DOB");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_SSN", DbType="VarChar(5000)")]
		public string VC_SSN
		{
			get
			{
				return this._VC_SSN;
			}
			set
			{
				if ((this._VC_SSN != value))
				{
					this.SendPropertyChanging();
					this._VC_SSN = value;
					this.SendPropertyChanged("VC_SSN");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Credentials", DbType="VarChar(50)")]
		public string VC_Credentials
		{
			get
			{
				return this._VC_Credentials;
			}
			set
			{
				if ((this._VC_Credentials != value))
				{
					this.SendPropertyChanging();
					this._VC_Credentials = value;
					this.SendPropertyChanged("VC_Credentials");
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Practice_Type", DbType="VarChar(50)")]
		public string VC_Practice_Type
		{
			get
			{
				return this._VC_Practice_Type;
			}
			set
			{
				if ((this._VC_Practice_Type != value))
				{
					this.SendPropertyChanging();
					this._VC_Practice_Type = value;
					this.SendPropertyChanged("VC_Practice_Type");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_AX_Provider_ID", DbType="VarChar(50)")]
		public string VC_AX_Provider_ID
		{
			get
			{
				return this._VC_AX_Provider_ID;
			}
			set
			{
				if ((this._VC_AX_Provider_ID != value))
				{
					this.SendPropertyChanging();
					this._VC_AX_Provider_ID = value;
					this.SendPropertyChanged("VC_AX_Provider_ID");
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
					this.SendPropertyChanging();
					this._VC_Email_ID = value;
					this.SendPropertyChanged("VC_Email_ID");
				}
			}
		}
		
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_CLIA_Location", DbType="VarChar(5000)")]
		public string VC_CLIA_Location
		{
			get
			{
				return this._VC_CLIA_Location;
			}
			set
			{
				if ((this._VC_CLIA_Location != value))
				{
					this.SendPropertyChanging();
					this._VC_CLIA_Location = value;
					this.SendPropertyChanged("VC_CLIA_Location");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Licence_State", DbType="VarChar(5000)")]
		public string VC_Licence_State
		{
			get
			{
				return this._VC_Licence_State;
			}
			set
			{
				if ((this._VC_Licence_State != value))
				{
					this.SendPropertyChanging();
					this._VC_Licence_State = value;
					this.SendPropertyChanged("VC_Licence_State");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_DEA_State", DbType="VarChar(5000)")]
		public string VC_DEA_State
		{
			get
			{
				return this._VC_DEA_State;
			}
			set
			{
				if ((this._VC_DEA_State != value))
				{
					this.SendPropertyChanging();
					this._VC_DEA_State = value;
					this.SendPropertyChanged("VC_DEA_State");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_CDS_State", DbType="VarChar(5000)")]
		public string VC_CDS_State
		{
			get
			{
				return this._VC_CDS_State;
			}
			set
			{
				if ((this._VC_CDS_State != value))
				{
					this.SendPropertyChanging();
					this._VC_CDS_State = value;
					this.SendPropertyChanged("VC_CDS_State");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_CHAQ_State", DbType="VarChar(5000)")]
		public string VC_CHAQ_State
		{
			get
			{
				return this._VC_CHAQ_State;
			}
			set
			{
				if ((this._VC_CHAQ_State != value))
				{
					this.SendPropertyChanging();
					this._VC_CHAQ_State = value;
					this.SendPropertyChanged("VC_CHAQ_State");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Middle_Name", DbType="VarChar(50)")]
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
					this.SendPropertyChanging();
					this._VC_Middle_Name = value;
					this.SendPropertyChanged("VC_Middle_Name");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_IM", DbType="VarChar(5000)")]
		public string VC_IM
		{
			get
			{
				return this._VC_IM;
			}
			set
			{
				if ((this._VC_IM != value))
				{
					this.SendPropertyChanging();
					this._VC_IM = value;
					this.SendPropertyChanged("VC_IM");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_PRO", DbType="VarChar(5000)")]
		public string VC_PRO
		{
			get
			{
				return this._VC_PRO;
			}
			set
			{
				if ((this._VC_PRO != value))
				{
					this.SendPropertyChanging();
					this._VC_PRO = value;
					this.SendPropertyChanged("VC_PRO");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_HA", DbType="VarChar(5000)")]
		public string VC_HA
		{
			get
			{
				return this._VC_HA;
			}
			set
			{
				if ((this._VC_HA != value))
				{
					this.SendPropertyChanging();
					this._VC_HA = value;
					this.SendPropertyChanged("VC_HA");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Provider_Code", DbType="VarChar(100)")]
		public string VC_Provider_Code
		{
			get
			{
				return this._VC_Provider_Code;
			}
			set
			{
				if ((this._VC_Provider_Code != value))
				{
					this.SendPropertyChanging();
					this._VC_Provider_Code = value;
					this.SendPropertyChanged("VC_Provider_Code");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_CPA", DbType="Bit")]
		public System.Nullable<bool> B_Is_CPA
		{
			get
			{
				return this._B_Is_CPA;
			}
			set
			{
				if ((this._B_Is_CPA != value))
				{
					this.SendPropertyChanging();
					this._B_Is_CPA = value;
					this.SendPropertyChanged("B_Is_CPA");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Effective_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Effective_Date
		{
			get
			{
				return this._SDT_Effective_Date;
			}
			set
			{
				if ((this._SDT_Effective_Date != value))
				{
					this.SendPropertyChanging();
					this._SDT_Effective_Date = value;
					this.SendPropertyChanged("SDT_Effective_Date");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Termination_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Termination_Date
		{
			get
			{
				return this._SDT_Termination_Date;
			}
			set
			{
				if ((this._SDT_Termination_Date != value))
				{
					this.SendPropertyChanging();
					this._SDT_Termination_Date = value;
					this.SendPropertyChanged("SDT_Termination_Date");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_DateFrom", DbType="DateTime")]
		public System.Nullable<System.DateTime> SDT_DateFrom
		{
			get
			{
				return this._SDT_DateFrom;
			}
			set
			{
				if ((this._SDT_DateFrom != value))
				{
					this.SendPropertyChanging();
					this._SDT_DateFrom = value;
					this.SendPropertyChanged("SDT_DateFrom");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_DateTo", DbType="DateTime")]
		public System.Nullable<System.DateTime> SDT_DateTo
		{
			get
			{
				return this._SDT_DateTo;
			}
			set
			{
				if ((this._SDT_DateTo != value))
				{
					this.SendPropertyChanging();
					this._SDT_DateTo = value;
					this.SendPropertyChanged("SDT_DateTo");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Medisoft_Code", DbType="VarChar(10)")]
		public string Medisoft_Code
		{
			get
			{
				return this._Medisoft_Code;
			}
			set
			{
				if ((this._Medisoft_Code != value))
				{
					this.SendPropertyChanging();
					this._Medisoft_Code = value;
					this.SendPropertyChanged("Medisoft_Code");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Code", DbType="VarChar(2)")]
		public string VC_Code
		{
			get
			{
				return this._VC_Code;
			}
			set
			{
				if ((this._VC_Code != value))
				{
					this.SendPropertyChanging();
					this._VC_Code = value;
					this.SendPropertyChanged("VC_Code");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_IsDefault")]
		public bool IsDefault
		{
			get
			{
				return this._IsDefault;
			}
			set
			{
				if ((this._IsDefault != value))
				{
					this.SendPropertyChanging();
					this._IsDefault = value;
					this.SendPropertyChanged("IsDefault");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_Provider_tbl_HH_Appointment", Storage="_tbl_HH_Appointments", ThisKey="N_PRO_ID", OtherKey="ProviderID")]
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
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_Provider_tbl_HH_Copay_History", Storage="_tbl_HH_Copay_Histories", ThisKey="N_PRO_ID", OtherKey="ProviderID")]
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
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_Provider_tbl_In_Client_ClassificationSetup", Storage="_tbl_In_Client_ClassificationSetups", ThisKey="N_PRO_ID", OtherKey="ProviderID")]
		public EntitySet<tbl_In_Client_ClassificationSetup> tbl_In_Client_ClassificationSetups
		{
			get
			{
				return this._tbl_In_Client_ClassificationSetups;
			}
			set
			{
				this._tbl_In_Client_ClassificationSetups.Assign(value);
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_tbl_In_Client_Provider", Storage="_tbl_In_Client", ThisKey="N_Client_IDF", OtherKey="N_Client_ID", IsForeignKey=true)]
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
						previousValue.tbl_In_Client_Providers.Remove(this);
					}
					this._tbl_In_Client.Entity = value;
					if ((value != null))
					{
						value.tbl_In_Client_Providers.Add(this);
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

		private void attach_tbl_HH_Appointments(tbl_HH_Appointment entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client_Provider = this;
		}
		
		private void detach_tbl_HH_Appointments(tbl_HH_Appointment entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client_Provider = null;
		}
		
		private void attach_tbl_HH_Copay_Histories(tbl_HH_Copay_History entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client_Provider = this;
		}
		
		private void detach_tbl_HH_Copay_Histories(tbl_HH_Copay_History entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client_Provider = null;
		}
		
		private void attach_tbl_In_Client_ClassificationSetups(tbl_In_Client_ClassificationSetup entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client_Provider = this;
		}
		
		private void detach_tbl_In_Client_ClassificationSetups(tbl_In_Client_ClassificationSetup entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client_Provider = null;
		}
	}
}
#pragma warning restore 1591
