#pragma warning disable 1591
namespace ERAReader.DAL.DataAccess {
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Collections.Generic;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_CPT_Amount")]
	public partial class tbl_CPT_Amount : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private int _N_ID;

		private int _CPT_Code;

		private decimal _CPT_Amount;

		private System.Nullable<int> _M1;

		private System.Nullable<int> _M2;

		private System.Nullable<int> _M3;

		private System.Nullable<int> _M4;

		private int _Location_Id;

		private int _Provider_Id;

		private bool _B_Is_Deleted;

    #region Extensibility Method Definitions
    partial void OnCreated();
    partial void OnN_IDChanging(int value);
    partial void OnN_IDChanged();
    partial void OnCPT_CodeChanging(int value);
    partial void OnCPT_CodeChanged();
    partial void OnCPT_AmountChanging(decimal value);
    partial void OnCPT_AmountChanged();
    partial void OnM1Changing(System.Nullable<int> value);
    partial void OnM1Changed();
    partial void OnM2Changing(System.Nullable<int> value);
    partial void OnM2Changed();
    partial void OnM3Changing(System.Nullable<int> value);
    partial void OnM3Changed();
    partial void OnM4Changing(System.Nullable<int> value);
    partial void OnM4Changed();
    partial void OnLocation_IdChanging(int value);
    partial void OnLocation_IdChanged();
    partial void OnProvider_IdChanging(int value);
    partial void OnProvider_IdChanged();
    partial void OnB_Is_DeletedChanging(bool value);
    partial void OnB_Is_DeletedChanged();
    #endregion

		public tbl_CPT_Amount()
		{
			OnCreated();
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_ID", AutoSync=AutoSync.OnInsert, DbType="Int NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public int N_ID
		{
			get
			{
				return this._N_ID;
			}
			set
			{
				if ((this._N_ID != value))
				{
					this.OnN_IDChanging(value);
					this.SendPropertyChanging();
					this._N_ID = value;
					this.SendPropertyChanged("N_ID");
					this.OnN_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CPT_Code", DbType="Int NOT NULL")]
		public int CPT_Code
		{
			get
			{
				return this._CPT_Code;
			}
			set
			{
				if ((this._CPT_Code != value))
				{
					this.OnCPT_CodeChanging(value);
					this.SendPropertyChanging();
					this._CPT_Code = value;
					this.SendPropertyChanged("CPT_Code");
					this.OnCPT_CodeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CPT_Amount", DbType="Decimal(18,0) NOT NULL")]
		public decimal CPT_Amount
		{
			get
			{
				return this._CPT_Amount;
			}
			set
			{
				if ((this._CPT_Amount != value))
				{
					this.OnCPT_AmountChanging(value);
					this.SendPropertyChanging();
					this._CPT_Amount = value;
					this.SendPropertyChanged("CPT_Amount");
					this.OnCPT_AmountChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_M1", DbType="Int")]
		public System.Nullable<int> M1
		{
			get
			{
				return this._M1;
			}
			set
			{
				if ((this._M1 != value))
				{
					this.OnM1Changing(value);
					this.SendPropertyChanging();
					this._M1 = value;
					this.SendPropertyChanged("M1");
					this.OnM1Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_M2", DbType="Int")]
		public System.Nullable<int> M2
		{
			get
			{
				return this._M2;
			}
			set
			{
				if ((this._M2 != value))
				{
					this.OnM2Changing(value);
					this.SendPropertyChanging();
					this._M2 = value;
					this.SendPropertyChanged("M2");
					this.OnM2Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_M3", DbType="Int")]
		public System.Nullable<int> M3
		{
			get
			{
				return this._M3;
			}
			set
			{
				if ((this._M3 != value))
				{
					this.OnM3Changing(value);
					this.SendPropertyChanging();
					this._M3 = value;
					this.SendPropertyChanged("M3");
					this.OnM3Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_M4", DbType="Int")]
		public System.Nullable<int> M4
		{
			get
			{
				return this._M4;
			}
			set
			{
				if ((this._M4 != value))
				{
					this.OnM4Changing(value);
					this.SendPropertyChanging();
					this._M4 = value;
					this.SendPropertyChanged("M4");
					this.OnM4Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Location_Id", DbType="Int NOT NULL")]
		public int Location_Id
		{
			get
			{
				return this._Location_Id;
			}
			set
			{
				if ((this._Location_Id != value))
				{
					this.OnLocation_IdChanging(value);
					this.SendPropertyChanging();
					this._Location_Id = value;
					this.SendPropertyChanged("Location_Id");
					this.OnLocation_IdChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Provider_Id", DbType="Int NOT NULL")]
		public int Provider_Id
		{
			get
			{
				return this._Provider_Id;
			}
			set
			{
				if ((this._Provider_Id != value))
				{
					this.OnProvider_IdChanging(value);
					this.SendPropertyChanging();
					this._Provider_Id = value;
					this.SendPropertyChanged("Provider_Id");
					this.OnProvider_IdChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Deleted", DbType="Bit NOT NULL")]
		public bool B_Is_Deleted
		{
			get
			{
				return this._B_Is_Deleted;
			}
			set
			{
				if ((this._B_Is_Deleted != value))
				{
					this.OnB_Is_DeletedChanging(value);
					this.SendPropertyChanging();
					this._B_Is_Deleted = value;
					this.SendPropertyChanged("B_Is_Deleted");
					this.OnB_Is_DeletedChanged();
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
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Appointments_Patient_Insurance_Info")]
	public partial class tbl_Appointments_Patient_Insurance_Info : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_API_ID;
		
		private decimal _N_Appt_IDF;
		
		private decimal _N_Patient_IDF;
		
		private decimal _N_Ins_IDF;
		
		private string _VC_Patient_LN;
		
		private string _VC_Patient_FN;
		
		private string _VC_Patient_ChartNum;
		
		private string _VC_Ins_Company;
		
		private string _VC_Patient_Ins_Type;
		
		private string _VC_Patient_Ins_Policy_Num;
		
		private string _VC_Insurance_Plan_Type_Name;
		
		private string _VC_Ins_Group_Num;
		
		private EntityRef<tbl_HH_Appointment> _tbl_HH_Appointment;
		
		private EntityRef<tbl_Patient> _tbl_Patient;
		
    #region Extensibility Method Definitions
    partial void OnCreated();
    partial void On_N_API_IDChanging(decimal value);
    partial void On_N_API_IDChanged();
    partial void On_N_Appt_IDFChanging(decimal value);
    partial void On_N_Appt_IDFChanged();
    partial void On_N_Patient_IDFChanging(decimal value);
    partial void On_N_Patient_IDFChanged();
    partial void On_N_Ins_IDFChanging(decimal value);
    partial void On_N_Ins_IDFChanged();
    partial void OnVC_Patient_LNChanging(string value);
    partial void OnVC_Patient_LNChanged();
    partial void OnVC_Patient_FNChanging(string value);
    partial void OnVC_Patient_FNChanged();
    partial void OnVC_Patient_ChartNumChanging(string value);
    partial void OnVC_Patient_ChartNumChanged();
    partial void OnVC_Ins_CompanyChanging(string value);
    partial void OnVC_Ins_CompanyChanged();
    partial void OnVC_Patient_Ins_TypeChanging(string value);
    partial void OnVC_Patient_Ins_TypeChanged();
    partial void OnVC_Patient_Ins_Policy_NumChanging(string value);
    partial void OnVC_Patient_Ins_Policy_NumChanged();
    partial void OnVC_Insurance_Plan_Type_NameChanging(string value);
    partial void OnVC_Insurance_Plan_Type_NameChanged();
    partial void OnVC_Ins_Group_NumChanging(string value);
    partial void OnVC_Ins_Group_NumChanged();
    #endregion
		
		public tbl_Appointments_Patient_Insurance_Info()
		{
			this._tbl_HH_Appointment = default(EntityRef<tbl_HH_Appointment>);
			this._tbl_Patient = default(EntityRef<tbl_Patient>);
			OnCreated();
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_API_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_API_ID
		{
			get
			{
				return this._N_API_ID;
			}
			set
			{
				if ((this._N_API_ID != value))
				{
					this.On_N_API_IDChanging(value);
					this.SendPropertyChanging();
					this._N_API_ID = value;
					this.SendPropertyChanged("N_API_ID");
					this.On_N_API_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Appt_IDF", DbType="Decimal(18,0) NOT NULL")]
		public decimal N_Appt_IDF
		{
			get
			{
				return this._N_Appt_IDF;
			}
			set
			{
				if ((this._N_Appt_IDF != value))
				{
					if (this._tbl_HH_Appointment.HasLoadedOrAssignedValue)
					{
						throw new System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException();
					}
					this.On_N_Appt_IDFChanging(value);
					this.SendPropertyChanging();
					this._N_Appt_IDF = value;
					this.SendPropertyChanged("N_Appt_IDF");
					this.On_N_Appt_IDFChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Patient_IDF", DbType="Decimal(18,0) NOT NULL")]
		public decimal N_Patient_IDF
		{
			get
			{
				return this._N_Patient_IDF;
			}
			set
			{
				if ((this._N_Patient_IDF != value))
				{
					if (this._tbl_Patient.HasLoadedOrAssignedValue)
					{
						throw new System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException();
					}
					this.On_N_Patient_IDFChanging(value);
					this.SendPropertyChanging();
					this._N_Patient_IDF = value;
					this.SendPropertyChanged("N_Patient_IDF");
					this.On_N_Patient_IDFChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Ins_IDF", DbType="Decimal(18,0) NOT NULL")]
		public decimal N_Ins_IDF
		{
			get
			{
				return this._N_Ins_IDF;
			}
			set
			{
				if ((this._N_Ins_IDF != value))
				{
					this.On_N_Ins_IDFChanging(value);
					this.SendPropertyChanging();
					this._N_Ins_IDF = value;
					this.SendPropertyChanged("N_Ins_IDF");
					this.On_N_Ins_IDFChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_LN", DbType="VarChar(50) NOT NULL", CanBeNull=false)]
		public string VC_Patient_LN
		{
			get
			{
				return this._VC_Patient_LN;
			}
			set
			{
				if ((this._VC_Patient_LN != value))
				{
					this.OnVC_Patient_LNChanging(value);
					this.SendPropertyChanging();
					this._VC_Patient_LN = value;
					this.SendPropertyChanged("VC_Patient_LN");
					this.OnVC_Patient_LNChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_FN", DbType="VarChar(50) NOT NULL", CanBeNull=false)]
		public string VC_Patient_FN
		{
			get
			{
				return this._VC_Patient_FN;
			}
			set
			{
				if ((this._VC_Patient_FN != value))
				{
					this.OnVC_Patient_FNChanging(value);
					this.SendPropertyChanging();
					this._VC_Patient_FN = value;
					this.SendPropertyChanged("VC_Patient_FN");
					this.OnVC_Patient_FNChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_ChartNum", DbType="VarChar(100) NOT NULL", CanBeNull=false)]
		public string VC_Patient_ChartNum
		{
			get
			{
				return this._VC_Patient_ChartNum;
			}
			set
			{
				if ((this._VC_Patient_ChartNum != value))
				{
					this.OnVC_Patient_ChartNumChanging(value);
					this.SendPropertyChanging();
					this._VC_Patient_ChartNum = value;
					this.SendPropertyChanged("VC_Patient_ChartNum");
					this.OnVC_Patient_ChartNumChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Ins_Company", DbType="VarChar(200) NOT NULL", CanBeNull=false)]
		public string VC_Ins_Company
		{
			get
			{
				return this._VC_Ins_Company;
			}
			set
			{
				if ((this._VC_Ins_Company != value))
				{
					this.OnVC_Ins_CompanyChanging(value);
					this.SendPropertyChanging();
					this._VC_Ins_Company = value;
					this.SendPropertyChanged("VC_Ins_Company");
					this.OnVC_Ins_CompanyChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Ins_Type", DbType="VarChar(50) NOT NULL", CanBeNull=false)]
		public string VC_Patient_Ins_Type
		{
			get
			{
				return this._VC_Patient_Ins_Type;
			}
			set
			{
				if ((this._VC_Patient_Ins_Type != value))
				{
					this.OnVC_Patient_Ins_TypeChanging(value);
					this.SendPropertyChanging();
					this._VC_Patient_Ins_Type = value;
					this.SendPropertyChanged("VC_Patient_Ins_Type");
					this.OnVC_Patient_Ins_TypeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Ins_Policy_Num", DbType="VarChar(50) NOT NULL", CanBeNull=false)]
		public string VC_Patient_Ins_Policy_Num
		{
			get
			{
				return this._VC_Patient_Ins_Policy_Num;
			}
			set
			{
				if ((this._VC_Patient_Ins_Policy_Num != value))
				{
					this.OnVC_Patient_Ins_Policy_NumChanging(value);
					this.SendPropertyChanging();
					this._VC_Patient_Ins_Policy_Num = value;
					this.SendPropertyChanged("VC_Patient_Ins_Policy_Num");
					this.OnVC_Patient_Ins_Policy_NumChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Plan_Type_Name", DbType="VarChar(200) NOT NULL", CanBeNull=false)]
		public string VC_Insurance_Plan_Type_Name
		{
			get
			{
				return this._VC_Insurance_Plan_Type_Name;
			}
			set
			{
				if ((this._VC_Insurance_Plan_Type_Name != value))
				{
					this.OnVC_Insurance_Plan_Type_NameChanging(value);
					this.SendPropertyChanging();
					this._VC_Insurance_Plan_Type_Name = value;
					this.SendPropertyChanged("VC_Insurance_Plan_Type_Name");
					this.OnVC_Insurance_Plan_Type_NameChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Ins_Group_Num", DbType="Varchar(50)", UpdateCheck=UpdateCheck.Never)]
		public string VC_Ins_Group_Num
		{
			get
			{
				return this._VC_Ins_Group_Num;
			}
			set
			{
				if ((this._VC_Ins_Group_Num != value))
				{
					this.OnVC_Ins_Group_NumChanging(value);
					this.SendPropertyChanging();
					this._VC_Ins_Group_Num = value;
					this.SendPropertyChanged("VC_Ins_Group_Num");
					this.OnVC_Ins_Group_NumChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_HH_Appointment_tbl_Appointments_Patient_Insurance_Info", Storage="_tbl_HH_Appointment", ThisKey="N_Appt_IDF", OtherKey="AppointmentID", IsForeignKey=true)]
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
						previousValue.tbl_Appointments_Patient_Insurance_Infos.Remove(this);
					}
					this._tbl_HH_Appointment.Entity = value;
					if ((value != null))
					{
						value.tbl_Appointments_Patient_Insurance_Infos.Add(this);
						this._N_Appt_IDF = value.AppointmentID;
					}
					else
					{
						this._N_Appt_IDF = default(decimal);
					}
					this.SendPropertyChanged("tbl_HH_Appointment");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_Patient_tbl_Appointments_Patient_Insurance_Info", Storage="_tbl_Patient", ThisKey="N_Patient_IDF", OtherKey="N_Patient_ID", IsForeignKey=true)]
		public tbl_Patient tbl_Patient
		{
			get
			{
				return this._tbl_Patient.Entity;
			}
			set
			{
				tbl_Patient previousValue = this._tbl_Patient.Entity;
				if (((previousValue != value) 
							|| (this._tbl_Patient.HasLoadedOrAssignedValue == false)))
				{
					this.SendPropertyChanging();
					if ((previousValue != null))
					{
						this._tbl_Patient.Entity = null;
						previousValue.tbl_Appointments_Patient_Insurance_Infos.Remove(this);
					}
					this._tbl_Patient.Entity = value;
					if ((value != null))
					{
						value.tbl_Appointments_Patient_Insurance_Infos.Add(this);
						this._N_Patient_IDF = value.N_Patient_ID;
					}
					else
					{
						this._N_Patient_IDF = default(decimal);
					}
					this.SendPropertyChanged("tbl_Patient");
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
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_EB_CPT_Master")]
	public partial class tbl_EB_CPT_Master : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_Id;
		
		private string _VC_CPT_Code;
		
		private string _VC_Description;
		
		private decimal _N_ClientId;
		
		private bool _B_InActive;
		
		private bool _B_Is_Deleted;
		
		private System.Nullable<System.DateTime> _SDT_CreatedOn;
		
		private System.Nullable<System.DateTime> _SDT_ModifiedOn;
		
		private string _VC_Createdby;
		
		private string _VC_ModifiedBy;

    #region Extensibility Method Definitions
    partial void OnCreated();
    partial void OnN_IdChanging(decimal value);
    partial void OnN_IdChanged();
    partial void OnVC_CPT_CodeChanging(string value);
    partial void OnVC_CPT_CodeChanged();
    partial void OnVC_DescriptionChanging(string value);
    partial void OnVC_DescriptionChanged();
    partial void OnN_ClientIdChanging(decimal value);
    partial void OnN_ClientIdChanged();
    partial void OnB_InActiveChanging(bool value);
    partial void OnB_InActiveChanged();
    partial void OnB_Is_DeletedChanging(bool value);
    partial void OnB_Is_DeletedChanged();
    partial void OnSDT_CreatedOnChanging(System.Nullable<System.DateTime> value);
    partial void OnSDT_CreatedOnChanged();
    partial void OnSDT_ModifiedOnChanging(System.Nullable<System.DateTime> value);
    partial void OnSDT_ModifiedOnChanged();
    partial void OnVC_CreatedbyChanging(string value);
    partial void OnVC_CreatedbyChanged();
    partial void OnVC_ModifiedByChanging(string value);
    partial void OnVC_ModifiedByChanged();
    #endregion

		public tbl_EB_CPT_Master()
		{
			OnCreated();
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Id", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_Id
		{
			get
			{
				return this._N_Id;
			}
			set
			{
				if ((this._N_Id != value))
				{
					this.OnN_IdChanging(value);
					this.SendPropertyChanging();
					this._N_Id = value;
					this.SendPropertyChanged("N_Id");
					this.OnN_IdChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_CPT_Code", DbType="VarChar(20) NOT NULL", CanBeNull=false)]
		public string VC_CPT_Code
		{
			get
			{
				return this._VC_CPT_Code;
			}
			set
			{
				if ((this._VC_CPT_Code != value))
				{
					this.OnVC_CPT_CodeChanging(value);
					this.SendPropertyChanging();
					this._VC_CPT_Code = value;
					this.SendPropertyChanged("VC_CPT_Code");
					this.OnVC_CPT_CodeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Description", DbType="VarChar(200) NOT NULL", CanBeNull=false)]
		public string VC_Description
		{
			get
			{
				return this._VC_Description;
			}
			set
			{
				if ((this._VC_Description != value))
				{
					this.OnVC_DescriptionChanging(value);
					this.SendPropertyChanging();
					this._VC_Description = value;
					this.SendPropertyChanged("VC_Description");
					this.OnVC_DescriptionChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_ClientId", DbType="Decimal(18,0) NOT NULL")]
		public decimal N_ClientId
		{
			get
			{
				return this._N_ClientId;
			}
			set
			{
				if ((this._N_ClientId != value))
				{
					this.OnN_ClientIdChanging(value);
					this.SendPropertyChanging();
					this._N_ClientId = value;
					this.SendPropertyChanged("N_ClientId");
					this.OnN_ClientIdChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_InActive", DbType="Bit NOT NULL")]
		public bool B_InActive
		{
			get
			{
				return this._B_InActive;
			}
			set
			{
				if ((this._B_InActive != value))
				{
					this.OnB_InActiveChanging(value);
					this.SendPropertyChanging();
					this._B_InActive = value;
					this.SendPropertyChanged("B_InActive");
					this.OnB_InActiveChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Deleted", DbType="Bit NOT NULL")]
		public bool B_Is_Deleted
		{
			get
			{
				return this._B_Is_Deleted;
			}
			set
			{
				if ((this._B_Is_Deleted != value))
				{
					this.OnB_Is_DeletedChanging(value);
					this.SendPropertyChanging();
					this._B_Is_Deleted = value;
					this.SendPropertyChanged("B_Is_Deleted");
					this.OnB_Is_DeletedChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_CreatedOn", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_CreatedOn
		{
			get
			{
				return this._SDT_CreatedOn;
			}
			set
			{
				if ((this._SDT_CreatedOn != value))
				{
					this.OnSDT_CreatedOnChanging(value);
					this.SendPropertyChanging();
					this._SDT_CreatedOn = value;
					this.SendPropertyChanged("SDT_CreatedOn");
					this.OnSDT_CreatedOnChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_ModifiedOn", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_ModifiedOn
		{
			get
			{
				return this._SDT_ModifiedOn;
			}
			set
			{
				if ((this._SDT_ModifiedOn != value))
				{
					this.OnSDT_ModifiedOnChanging(value);
					this.SendPropertyChanging();
					this._SDT_ModifiedOn = value;
					this.SendPropertyChanged("SDT_ModifiedOn");
					this.OnSDT_ModifiedOnChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Createdby", DbType="VarChar(20)")]
		public string VC_Createdby
		{
			get
			{
				return this._VC_Createdby;
			}
			set
			{
				if ((this._VC_Createdby != value))
				{
					this.OnVC_CreatedbyChanging(value);
					this.SendPropertyChanging();
					this._VC_Createdby = value;
					this.SendPropertyChanged("VC_Createdby");
					this.OnVC_CreatedbyChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_ModifiedBy", DbType="VarChar(20)")]
		public string VC_ModifiedBy
		{
			get
			{
				return this._VC_ModifiedBy;
			}
			set
			{
				if ((this._VC_ModifiedBy != value))
				{
					this.OnVC_ModifiedByChanging(value);
					this.SendPropertyChanging();
					this._VC_ModifiedBy = value;
					this.SendPropertyChanged("VC_ModifiedBy");
					this.OnVC_ModifiedByChanged();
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
