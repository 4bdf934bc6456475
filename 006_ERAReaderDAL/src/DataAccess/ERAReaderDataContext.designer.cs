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

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Ethnicity")]
	public class tbl_Ethnicity : INotifyPropertyChanging, INotifyPropertyChanged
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

		public tbl_Ethnicity()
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ISShortList", DbType="Bit NOT NULL")]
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
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_Ethnicity_tbl_HH_Appointment", Storage="_tbl_HH_Appointments", ThisKey="ID", OtherKey="EnthincityID")]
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
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_tbl_Ethnicity", Storage="_tbl_In_Client", ThisKey="ClientID", OtherKey="N_Client_ID", IsForeignKey=true)]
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
						previousValue.tbl_Ethnicities.Remove(this);
					}
					this._tbl_In_Client.Entity = value;
					if ((value != null))
					{
						value.tbl_Ethnicities.Add(this);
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
			entity.tbl_Ethnicity = this;
		}
		
		private void detach_tbl_HH_Appointments(tbl_HH_Appointment entity)
		{
			this.SendPropertyChanging();
			entity.tbl_Ethnicity = null;
		}
	}

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Final_Insurance")]
	public class tbl_Final_Insurance
	{
		
		private decimal _ID;
		
		private string _IxtavioCode;
		
		private string _InsName;
		
		private string _Emdeon_ID;
		
		private string _HF_Claim_PayerID;
		
		private string _HF_PayerID;

		public tbl_Final_Insurance()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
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
					this._ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_IxtavioCode", DbType="VarChar(50)")]
		public string IxtavioCode
		{
			get
			{
				return this._IxtavioCode;
			}
			set
			{
				if ((this._IxtavioCode != value))
				{
					this._IxtavioCode = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_InsName", DbType="VarChar(200)")]
		public string InsName
		{
			get
			{
				return this._InsName;
			}
			set
			{
				if ((this._InsName != value))
				{
					this._InsName = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Emdeon_ID", DbType="VarChar(50)")]
		public string Emdeon_ID
		{
			get
			{
				return this._Emdeon_ID;
			}
			set
			{
				if ((this._Emdeon_ID != value))
				{
					this._Emdeon_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_HF_Claim_PayerID", DbType="VarChar(50)")]
		public string HF_Claim_PayerID
		{
			get
			{
				return this._HF_Claim_PayerID;
			}
			set
			{
				if ((this._HF_Claim_PayerID != value))
				{
					this._HF_Claim_PayerID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_HF_PayerID", DbType="VarChar(50)")]
		public string HF_PayerID
		{
			get
			{
				return this._HF_PayerID;
			}
			set
			{
				if ((this._HF_PayerID != value))
				{
					this._HF_PayerID = value;
				}
			}
		}
	}

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_FTP_Errors")]
	public class tbl_FTP_Error
	{
		
		private decimal _ID;
		
		private string _FTPFileName;
		
		private string _Error;
		
		private System.Nullable<decimal> _ClientID;
		
		private System.Nullable<decimal> _PatientID;
		
		private System.Nullable<System.DateTime> _Created_On;

		public tbl_FTP_Error()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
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
					this._ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_FTPFileName", DbType="VarChar(100)")]
		public string FTPFileName
		{
			get
			{
				return this._FTPFileName;
			}
			set
			{
				if ((this._FTPFileName != value))
				{
					this._FTPFileName = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Error", DbType="VarChar(100)")]
		public string Error
		{
			get
			{
				return this._Error;
			}
			set
			{
				if ((this._Error != value))
				{
					this._Error = value;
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
					this._ClientID = value;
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
					this._PatientID = value;
				}
			}
		}
		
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
					this._Created_On = value;
				}
			}
		}
	}

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Gurantor")]
	public class tbl_Gurantor : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_Gurantor_ID;
		
		private string _VC_Gurantor_Last_Name;
		
		private string _VC_Gurantor_First_Name;
		
		private string _VC_Gurantor_Middle_Initial;
		
		private string _VC_Gurantor_Suffix_Name;
		
		private string _VC_Gurantor_Home_Address1;
		
		private string _VC_Gurantor_home_Address2;
		
		private string _VC_Gurantor_Home_City;
		
		private string _VC_Gurantor_Home_State;
		
		private string _VC_Gurantor_Home_Zip_Code;
		
		private string _VC_Gurantor_Home_Country;
		
		private string _VC_Gurantor_Home_Phone;
		
		private string _VC_Gurantor_Work_Phone;
		
		private string _VC_Gurantor_Cell_Phone;
		
		private string _VC_Gurantor_Personal_Email;
		
		private string _VC_Gurantor_Work_Email;
		
		private System.Nullable<System.DateTime> _SDT_Gurantor_Birth_Date;
		
		private string _VC_Gurantor_Gender;
		
		private string _VC_Gurantor_Maritial_Status;
		
		private string _VC_Gurantor_SSN;

		public tbl_Gurantor()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Gurantor_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_Gurantor_ID
		{
			get
			{
				return this._N_Gurantor_ID;
			}
			set
			{
				if ((this._N_Gurantor_ID != value))
				{
					this.SendPropertyChanging();
					this._N_Gurantor_ID = value;
					this.SendPropertyChanged("N_Gurantor_ID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Gurantor_Last_Name", DbType="VarChar(35)")]
		public string VC_Gurantor_Last_Name
		{
			get
			{
				return this._VC_Gurantor_Last_Name;
			}
			set
			{
				if ((this._VC_Gurantor_Last_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_Gurantor_Last_Name = value;
					this.SendPropertyChanged("VC_Gurantor_Last_Name");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Gurantor_First_Name", DbType="VarChar(35)")]
		public string VC_Gurantor_First_Name
		{
			get
			{
				return this._VC_Gurantor_First_Name;
			}
			set
			{
				if ((this._VC_Gurantor_First_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_Gurantor_First_Name = value;
					this.SendPropertyChanged("VC_Gurantor_First_Name");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Gurantor_Middle_Initial", DbType="VarChar(5)")]
		public string VC_Gurantor_Middle_Initial
		{
			get
			{
				return this._VC_Gurantor_Middle_Initial;
			}
			set
			{
				if ((this._VC_Gurantor_Middle_Initial != value))
				{
					this.SendPropertyChanging();
					this._VC_Gurantor_Middle_Initial = value;
					this.SendPropertyChanged("VC_Gurantor_Middle_Initial");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Gurantor_Suffix_Name", DbType="VarChar(5)")]
		public string VC_Gurantor_Suffix_Name
		{
			get
			{
				return this._VC_Gurantor_Suffix_Name;
			}
			set
			{
				if ((this._VC_Gurantor_Suffix_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_Gurantor_Suffix_Name = value;
					this.SendPropertyChanged("VC_Gurantor_Suffix_Name");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Gurantor_Home_Address1", DbType="VarChar(50)")]
		public string VC_Gurantor_Home_Address1
		{
			get
			{
				return this._VC_Gurantor_Home_Address1;
			}
			set
			{
				if ((this._VC_Gurantor_Home_Address1 != value))
				{
					this.SendPropertyChanging();
					this._VC_Gurantor_Home_Address1 = value;
					this.SendPropertyChanged("VC_Gurantor_Home_Address1");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Gurantor_home_Address2", DbType="VarChar(50)")]
		public string VC_Gurantor_home_Address2
		{
			get
			{
				return this._VC_Gurantor_home_Address2;
			}
			set
			{
				if ((this._VC_Gurantor_home_Address2 != value))
				{
					this.SendPropertyChanging();
					this._VC_Gurantor_home_Address2 = value;
					this.SendPropertyChanged("VC_Gurantor_home_Address2");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Gurantor_Home_City", DbType="VarChar(35)")]
		public string VC_Gurantor_Home_City
		{
			get
			{
				return this._VC_Gurantor_Home_City;
			}
			set
			{
				if ((this._VC_Gurantor_Home_City != value))
				{
					this.SendPropertyChanging();
					this._VC_Gurantor_Home_City = value;
					this.SendPropertyChanged("VC_Gurantor_Home_City");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Gurantor_Home_State", DbType="VarChar(35)")]
		public string VC_Gurantor_Home_State
		{
			get
			{
				return this._VC_Gurantor_Home_State;
			}
			set
			{
				if ((this._VC_Gurantor_Home_State != value))
				{
					this.SendPropertyChanging();
					this._VC_Gurantor_Home_State = value;
					this.SendPropertyChanged("VC_Gurantor_Home_State");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Gurantor_Home_Zip_Code", DbType="VarChar(10)")]
		public string VC_Gurantor_Home_Zip_Code
		{
			get
			{
				return this._VC_Gurantor_Home_Zip_Code;
			}
			set
			{
				if ((this._VC_Gurantor_Home_Zip_Code != value))
				{
					this.SendPropertyChanging();
					this._VC_Gurantor_Home_Zip_Code = value;
					this.SendPropertyChanged("VC_Gurantor_Home_Zip_Code");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Gurantor_Home_Country", DbType="VarChar(30)")]
		public string VC_Gurantor_Home_Country
		{
			get
			{
				return this._VC_Gurantor_Home_Country;
			}
			set
			{
				if ((this._VC_Gurantor_Home_Country != value))
				{
					this.SendPropertyChanging();
					this._VC_Gurantor_Home_Country = value;
					this.SendPropertyChanged("VC_Gurantor_Home_Country");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Gurantor_Home_Phone", DbType="VarChar(20)")]
		public string VC_Gurantor_Home_Phone
		{
			get
			{
				return this._VC_Gurantor_Home_Phone;
			}
			set
			{
				if ((this._VC_Gurantor_Home_Phone != value))
				{
					this.SendPropertyChanging();
					this._VC_Gurantor_Home_Phone = value;
					this.SendPropertyChanged("VC_Gurantor_Home_Phone");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Gurantor_Work_Phone", DbType="VarChar(20)")]
		public string VC_Gurantor_Work_Phone
		{
			get
			{
				return this._VC_Gurantor_Work_Phone;
			}
			set
			{
				if ((this._VC_Gurantor_Work_Phone != value))
				{
					this.SendPropertyChanging();
					this._VC_Gurantor_Work_Phone = value;
					this.SendPropertyChanged("VC_Gurantor_Work_Phone");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Gurantor_Cell_Phone", DbType="VarChar(20)")]
		public string VC_Gurantor_Cell_Phone
		{
			get
			{
				return this._VC_Gurantor_Cell_Phone;
			}
			set
			{
				if ((this._VC_Gurantor_Cell_Phone != value))
				{
					this.SendPropertyChanging();
					this._VC_Gurantor_Cell_Phone = value;
					this.SendPropertyChanged("VC_Gurantor_Cell_Phone");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Gurantor_Personal_Email", DbType="VarChar(100)")]
		public string VC_Gurantor_Personal_Email
		{
			get
			{
				return this._VC_Gurantor_Personal_Email;
			}
			set
			{
				if ((this._VC_Gurantor_Personal_Email != value))
				{
					this.SendPropertyChanging();
					this._VC_Gurantor_Personal_Email = value;
					this.SendPropertyChanged("VC_Gurantor_Personal_Email");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Gurantor_Work_Email", DbType="VarChar(100)")]
		public string VC_Gurantor_Work_Email
		{
			get
			{
				return this._VC_Gurantor_Work_Email;
			}
			set
			{
				if ((this._VC_Gurantor_Work_Email != value))
				{
					this.SendPropertyChanging();
					this._VC_Gurantor_Work_Email = value;
					this.SendPropertyChanged("VC_Gurantor_Work_Email");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Gurantor_Birth_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Gurantor_Birth_Date
		{
			get
			{
				return this._SDT_Gurantor_Birth_Date;
			}
			set
			{
				if ((this._SDT_Gurantor_Birth_Date != value))
				{
					this.SendPropertyChanging();
					this._SDT_Gurantor_Birth_Date = value;
					this.SendPropertyChanged("SDT_Gurantor_Birth_Date");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Gurantor_Gender", DbType="VarChar(1)")]
		public string VC_Gurantor_Gender
		{
			get
			{
				return this._VC_Gurantor_Gender;
			}
			set
			{
				if ((this._VC_Gurantor_Gender != value))
				{
					this.SendPropertyChanging();
					this._VC_Gurantor_Gender = value;
					this.SendPropertyChanged("VC_Gurantor_Gender");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Gurantor_Maritial_Status", DbType="VarChar(1)")]
		public string VC_Gurantor_Maritial_Status
		{
			get
			{
				return this._VC_Gurantor_Maritial_Status;
			}
			set
			{
				if ((this._VC_Gurantor_Maritial_Status != value))
				{
					this.SendPropertyChanging();
					this._VC_Gurantor_Maritial_Status = value;
					this.SendPropertyChanged("VC_Gurantor_Maritial_Status");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Gurantor_SSN", DbType="VarChar(100)")]
		public string VC_Gurantor_SSN
		{
			get
			{
				return this._VC_Gurantor_SSN;
			}
			set
			{
				if ((this._VC_Gurantor_SSN != value))
				{
					this.SendPropertyChanging();
					this._VC_Gurantor_SSN = value;
					this.SendPropertyChanged("VC_Gurantor_SSN");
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
