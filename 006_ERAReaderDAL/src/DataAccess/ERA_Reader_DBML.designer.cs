#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Patient_Alternate_Location")]
	public partial class tbl_Patient_Alternate_Location
	{		
		private decimal _N_ALOC_ID;
		
		private System.Nullable<decimal> _N_Patient_IDF;
		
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
		
		private string _VC_Contact_Name;
		
		private string _VC_Notes;
		
		#region Extensibility Method Definitions
		partial void OnCreated();
		partial void OnN_ALOC_IDChanging(decimal value);
		partial void OnN_ALOC_IDChanged();
		partial void OnN_Patient_IDFChanging(System.Nullable<decimal> value);
		partial void OnN_Patient_IDFChanged();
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
		partial void OnVC_FaxChanging(string value);
		partial void OnVC_FaxChanged();
		partial void OnVC_Contact_NameChanging(string value);
		partial void OnVC_Contact_NameChanged();
		partial void OnVC_NotesChanging(string value);
		partial void OnVC_NotesChanged();
		#endregion
		
		public tbl_Patient_Alternate_Location()
		{
			OnCreated();
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_ALOC_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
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
					this.OnN_ALOC_IDChanging(value);
					this._N_ALOC_ID = value;
					this.OnN_ALOC_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Patient_IDF", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Patient_IDF
		{
			get
			{
				return this._N_Patient_IDF;
			}
			set
			{
				if ((this._N_Patient_IDF != value))
				{
					this.OnN_Patient_IDFChanging(value);
					this._N_Patient_IDF = value;
					this.OnN_Patient_IDFChanged();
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
					this.OnVC_Address_1Changing(value);
					this._VC_Address_1 = value;
					this.OnVC_Address_1Changed();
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
					this.OnVC_Address_2Changing(value);
					this._VC_Address_2 = value;
					this.OnVC_Address_2Changed();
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
					this.OnVC_CountryChanging(value);
					this._VC_Country = value;
					this.OnVC_CountryChanged();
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
					this.OnVC_PO_BoxChanging(value);
					this._VC_PO_Box = value;
					this.OnVC_PO_BoxChanged();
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
					this.OnVC_Zip_CodeChanging(value);
					this._VC_Zip_Code = value;
					this.OnVC_Zip_CodeChanged();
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
					this.OnVC_StateChanging(value);
					this._VC_State = value;
					this.OnVC_StateChanged();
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
					this.OnVC_CityChanging(value);
					this._VC_City = value;
					this.OnVC_CityChanged();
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
					this.OnVC_Phone1Changing(value);
					this._VC_Phone1 = value;
					this.OnVC_Phone1Changed();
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
					this.OnVC_Phone_Type1Changing(value);
					this._VC_Phone_Type1 = value;
					this.OnVC_Phone_Type1Changed();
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
					this.OnVC_Phone2Changing(value);
					this._VC_Phone2 = value;
					this.OnVC_Phone2Changed();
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
					this.OnVC_Phone_Type2Changing(value);
					this._VC_Phone_Type2 = value;
					this.OnVC_Phone_Type2Changed();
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
					this.OnVC_Phone3Changing(value);
					this._VC_Phone3 = value;
					this.OnVC_Phone3Changed();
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
					this.OnVC_Phone_Type3Changing(value);
					this._VC_Phone_Type3 = value;
					this.OnVC_Phone_Type3Changed();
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
					this.OnVC_FaxChanging(value);
					this._VC_Fax = value;
					this.OnVC_FaxChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Contact_Name", DbType="VarChar(200)")]
		public string VC_Contact_Name
		{
			get
			{
				return this._VC_Contact_Name;
			}
			set
			{
				if ((this._VC_Contact_Name != value))
				{
					this.OnVC_Contact_NameChanging(value);
					this._VC_Contact_Name = value;
					this.OnVC_Contact_NameChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Notes", DbType="VarChar(400)")]
		public string VC_Notes
		{
			get
			{
				return this._VC_Notes;
			}
			set
			{
				if ((this._VC_Notes != value))
				{
					this.OnVC_NotesChanging(value);
					this._VC_Notes = value;
					this.OnVC_NotesChanged();
				}
			}
		}
	}

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Patient_Appointment")]
	public partial class tbl_Patient_Appointment : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_Patient_App_ID;
		
		private System.Nullable<decimal> _N_Patient_IDF;
		
		private System.Nullable<System.DateTime> _SDT_Patient_App_Date;
		
		private string _VC_Patient_App_S_Time;
		
		private string _VC_Patient_App_E_Time;
		
		private string _VC_Patient_App_Reason;
		
		private string _VC_Patient_App_Comment;
		
		private string _VC_Patient_App_Created_By;
		
		private System.Nullable<System.DateTime> _SDT_Patient_App_Created_Date;
		
		private System.Nullable<bool> _B_App_Is_Deleted;
		
		private string _VC_Provider_Name;
		
		private System.Nullable<System.DateTime> _SDT_Initial_Date;
		
		private string _VC_Initial_Type;
		
		private string _VC_Provider_Relationship;

		private string _VC_Visit_Type;
		#region Extensibility Method Definitions
		partial void OnCreated();
		partial void OnN_Patient_App_IDChanging(decimal value);
		partial void OnN_Patient_App_IDChanged();
		partial void OnN_Patient_IDFChanging(System.Nullable<decimal> value);
		partial void OnN_Patient_IDFChanged();
		partial void OnSDT_Patient_App_DateChanging(System.Nullable<System.DateTime> value);
		partial void OnSDT_Patient_App_DateChanged();
		partial void OnVC_Patient_App_S_TimeChanging(string value);
		partial void OnVC_Patient_App_S_TimeChanged();
		partial void OnVC_Patient_App_E_TimeChanging(string value);
		partial void OnVC_Patient_App_E_TimeChanged();
		partial void OnVC_Patient_App_ReasonChanging(string value);
		partial void OnVC_Patient_App_ReasonChanged();
		partial void OnVC_Patient_App_CommentChanging(string value);
		partial void OnVC_Patient_App_CommentChanged();
		partial void OnVC_Patient_App_Created_ByChanging(string value);
		partial void OnVC_Patient_App_Created_ByChanged();
		partial void OnSDT_Patient_App_Created_DateChanging(System.Nullable<System.DateTime> value);
		partial void OnSDT_Patient_App_Created_DateChanged();
		partial void OnB_App_Is_DeletedChanging(System.Nullable<bool> value);
		partial void OnB_App_Is_DeletedChanged();
		partial void OnVC_Provider_NameChanging(string value);
		partial void OnVC_Provider_NameChanged();
		partial void OnSDT_Initial_DateChanging(System.Nullable<System.DateTime> value);
		partial void OnSDT_Initial_DateChanged();
		partial void OnVC_Initial_TypeChanging(string value);
		partial void OnVC_Initial_TypeChanged();
		partial void OnVC_Provider_RelationshipChanging(string value);
		partial void OnVC_Provider_RelationshipChanged();
		partial void OnVC_Visit_TypeChanging(string value);
		partial void OnVC_Visit_TypeChanged();
		#endregion
		
		public tbl_Patient_Appointment()
		{
			OnCreated();
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Patient_App_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_Patient_App_ID
		{
			get
			{
				return this._N_Patient_App_ID;
			}
			set
			{
				if ((this._N_Patient_App_ID != value))
				{
					this.OnN_Patient_App_IDChanging(value);
					this.SendPropertyChanging();
					this._N_Patient_App_ID = value;
					this.SendPropertyChanged("N_Patient_App_ID");
					this.OnN_Patient_App_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Patient_IDF", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Patient_IDF
		{
			get
			{
				return this._N_Patient_IDF;
			}
			set
			{
				if ((this._N_Patient_IDF != value))
				{
					this.OnN_Patient_IDFChanging(value);
					this.SendPropertyChanging();
					this._N_Patient_IDF = value;
					this.SendPropertyChanged("N_Patient_IDF");
					this.OnN_Patient_IDFChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Patient_App_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Patient_App_Date
		{
			get
			{
				return this._SDT_Patient_App_Date;
			}
			set
			{
				if ((this._SDT_Patient_App_Date != value))
				{
					this.OnSDT_Patient_App_DateChanging(value);
					this.SendPropertyChanging();
					this._SDT_Patient_App_Date = value;
					this.SendPropertyChanged("SDT_Patient_App_Date");
					this.OnSDT_Patient_App_DateChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_App_S_Time", DbType="VarChar(10)")]
		public string VC_Patient_App_S_Time
		{
			get
			{
				return this._VC_Patient_App_S_Time;
			}
			set
			{
				if ((this._VC_Patient_App_S_Time != value))
				{
					this.OnVC_Patient_App_S_TimeChanging(value);
					this.SendPropertyChanging();
					this._VC_Patient_App_S_Time = value;
					this.SendPropertyChanged("VC_Patient_App_S_Time");
					this.OnVC_Patient_App_S_TimeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_App_E_Time", DbType="VarChar(10)")]
		public string VC_Patient_App_E_Time
		{
			get
			{
				return this._VC_Patient_App_E_Time;
			}
			set
			{
				if ((this._VC_Patient_App_E_Time != value))
				{
					this.OnVC_Patient_App_E_TimeChanging(value);
					this.SendPropertyChanging();
					this._VC_Patient_App_E_Time = value;
					this.SendPropertyChanged("VC_Patient_App_E_Time");
					this.OnVC_Patient_App_E_TimeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_App_Reason", DbType="Text", UpdateCheck=UpdateCheck.Never)]
		public string VC_Patient_App_Reason
		{
			get
			{
				return this._VC_Patient_App_Reason;
			}
			set
			{
				if ((this._VC_Patient_App_Reason != value))
				{
					this.OnVC_Patient_App_ReasonChanging(value);
					this.SendPropertyChanging();
					this._VC_Patient_App_Reason = value;
					this.SendPropertyChanged("VC_Patient_App_Reason");
					this.OnVC_Patient_App_ReasonChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_App_Comment", DbType="Text", UpdateCheck=UpdateCheck.Never)]
		public string VC_Patient_App_Comment
		{
			get
			{
				return this._VC_Patient_App_Comment;
			}
			set
			{
				if ((this._VC_Patient_App_Comment != value))
				{
					this.OnVC_Patient_App_CommentChanging(value);
					this.SendPropertyChanging();
					this._VC_Patient_App_Comment = value;
					this.SendPropertyChanged("VC_Patient_App_Comment");
					this.OnVC_Patient_App_CommentChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_App_Created_By", DbType="VarChar(50)")]
		public string VC_Patient_App_Created_By
		{
			get
			{
				return this._VC_Patient_App_Created_By;
			}
			set
			{
				if ((this._VC_Patient_App_Created_By != value))
				{
					this.OnVC_Patient_App_Created_ByChanging(value);
					this.SendPropertyChanging();
					this._VC_Patient_App_Created_By = value;
					this.SendPropertyChanged("VC_Patient_App_Created_By");
					this.OnVC_Patient_App_Created_ByChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Patient_App_Created_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Patient_App_Created_Date
		{
			get
			{
				return this._SDT_Patient_App_Created_Date;
			}
			set
			{
				if ((this._SDT_Patient_App_Created_Date != value))
				{
					this.OnSDT_Patient_App_Created_DateChanging(value);
					this.SendPropertyChanging();
					this._SDT_Patient_App_Created_Date = value;
					this.SendPropertyChanged("SDT_Patient_App_Created_Date");
					this.OnSDT_Patient_App_Created_DateChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_App_Is_Deleted", DbType="Bit")]
		public System.Nullable<bool> B_App_Is_Deleted
		{
			get
			{
				return this._B_App_Is_Deleted;
			}
			set
			{
				if ((this._B_App_Is_Deleted != value))
				{
					this.OnB_App_Is_DeletedChanging(value);
					this.SendPropertyChanging();
					this._B_App_Is_Deleted = value;
					this.SendPropertyChanged("B_App_Is_Deleted");
					this.OnB_App_Is_DeletedChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Provider_Name", DbType="VarChar(200)")]
		public string VC_Provider_Name
		{
			get
			{
				return this._VC_Provider_Name;
			}
			set
			{
				if ((this._VC_Provider_Name != value))
				{
					this.OnVC_Provider_NameChanging(value);
					this.SendPropertyChanging();
					this._VC_Provider_Name = value;
					this.SendPropertyChanged("VC_Provider_Name");
					this.OnVC_Provider_NameChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Initial_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Initial_Date
		{
			get
			{
				return this._SDT_Initial_Date;
			}
			set
			{
				if ((this._SDT_Initial_Date != value))
				{
					this.OnSDT_Initial_DateChanging(value);
					this.SendPropertyChanging();
					this._SDT_Initial_Date = value;
					this.SendPropertyChanged("SDT_Initial_Date");
					this.OnSDT_Initial_DateChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Initial_Type", DbType="VarChar(100)")]
		public string VC_Initial_Type
		{
			get
			{
				return this._VC_Initial_Type;
			}
			set
			{
				if ((this._VC_Initial_Type != value))
				{
					this.OnVC_Initial_TypeChanging(value);
					this.SendPropertyChanging();
					this._VC_Initial_Type = value;
					this.SendPropertyChanged("VC_Initial_Type");
					this.OnVC_Initial_TypeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Provider_Relationship", DbType="VarChar(100)")]
		public string VC_Provider_Relationship
		{
			get
			{
				return this._VC_Provider_Relationship;
			}
			set
			{
				if ((this._VC_Provider_Relationship != value))
				{
					this.OnVC_Provider_RelationshipChanging(value);
					this.SendPropertyChanging();
					this._VC_Provider_Relationship = value;
					this.SendPropertyChanged("VC_Provider_Relationship");
					this.OnVC_Provider_RelationshipChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Visit_Type", DbType="VarChar(50)")]
		public string VC_Visit_Type
		{
			get
			{
				return this._VC_Visit_Type;
			}
			set
			{
				if ((this._VC_Visit_Type != value))
				{
					this.OnVC_Visit_TypeChanging(value);
					this.SendPropertyChanging();
					this._VC_Visit_Type = value;
					this.SendPropertyChanged("VC_Visit_Type");
					this.OnVC_Visit_TypeChanged();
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

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Patient_Check_Detail")]
	public partial class tbl_Patient_Check_Detail : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _Id;
		
		private decimal _N_Patient_ID;
		
		private string _NameOnCheck;
		
		private decimal _CheckNumber;
		
		private string _IssueBank;
		
		private System.DateTime _CheckDate;
		
		private decimal _Amount;
  
		#region Extensibility Method Definitions
		partial void OnCreated();
		partial void OnIdChanging(decimal value);
		partial void OnIdChanged();
		partial void ON_Patient_IDChanging(decimal value);
		partial void ON_Patient_IDChanged();
		partial void OnNameOnCheckChanging(string value);
		partial void OnNameOnCheckChanged();
		partial void OnCheckNumberChanging(decimal value);
		partial void OnCheckNumberChanged();
		partial void OnIssueBankChanging(string value);
		partial void OnIssueBankChanged();
		partial void OnCheckDateChanging(System.DateTime value);
		partial void OnCheckDateChanged();
		partial void OnAmountChanging(decimal value);
		partial void OnAmountChanged();
		#endregion
		
		public tbl_Patient_Check_Detail()
		{
			OnCreated();
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Id", DbType="Decimal(18,0) NOT NULL", IsPrimaryKey=true)]
		public decimal Id
		{
			get
			{
				return this._Id;
			}
			set
			{
				if ((this._Id != value))
				{
					this.OnIdChanging(value);
					this.SendPropertyChanging();
					this._Id = value;
					this.SendPropertyChanged("Id");
					this.OnIdChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Patient_ID", DbType="Decimal(18,0) NOT NULL")]
		public decimal N_Patient_ID
		{
			get
			{
				return this._N_Patient_ID;
			}
			set
			{
				if ((this._N_Patient_ID != value))
				{
					this.ON_Patient_IDChanging(value);
					this.SendPropertyChanging();
					this._N_Patient_ID = value;
					this.SendPropertyChanged("N_Patient_ID");
					this.ON_Patient_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NameOnCheck", DbType="VarChar(200) NOT NULL", CanBeNull=false)]
		public string NameOnCheck
		{
			get
			{
				return this._NameOnCheck;
			}
			set
			{
				if ((this._NameOnCheck != value))
				{
					this.OnNameOnCheckChanging(value);
					this.SendPropertyChanging();
					this._NameOnCheck = value;
					this.SendPropertyChanged("NameOnCheck");
					this.OnNameOnCheckChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CheckNumber", DbType="Decimal(16,0) NOT NULL")]
		public decimal CheckNumber
		{
			get
			{
				return this._CheckNumber;
			}
			set
			{
				if ((this._CheckNumber != value))
				{
					this.OnCheckNumberChanging(value);
					this.SendPropertyChanging();
					this._CheckNumber = value;
					this.SendPropertyChanged("CheckNumber");
					this.OnCheckNumberChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_IssueBank", DbType="VarChar(200) NOT NULL", CanBeNull=false)]
		public string IssueBank
		{
			get
			{
				return this._IssueBank;
			}
			set
			{
				if ((this._IssueBank != value))
				{
					this.OnIssueBankChanging(value);
					this.SendPropertyChanging();
					this._IssueBank = value;
					this.SendPropertyChanged("IssueBank");
					this.OnIssueBankChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CheckDate", DbType="Date NOT NULL")]
		public System.DateTime CheckDate
		{
			get
			{
				return this._CheckDate;
			}
			set
			{
				if ((this._CheckDate != value))
				{
					this.OnCheckDateChanging(value);
					this.SendPropertyChanging();
					this._CheckDate = value;
					this.SendPropertyChanged("CheckDate");
					this.OnCheckDateChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Amount", DbType="Decimal(18,0) NOT NULL")]
		public decimal Amount
		{
			get
			{
				return this._Amount;
			}
			set
			{
				if ((this._Amount != value))
				{
					this.OnAmountChanging(value);
					this.SendPropertyChanging();
					this._Amount = value;
					this.SendPropertyChanged("Amount");
					this.OnAmountChanged();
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

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Patient_Credit_Card_Detail")]
	public partial class tbl_Patient_Credit_Card_Detail : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _Id;
		
		private decimal _N_Patient_ID;
		
		private string _NameOnCard;
		
		private decimal _CC_Number;
		
		private string _CardCategory;
		
		private int _ExpiryMonth;
		
		private int _ExpiryYear;
		
		#region Extensibility Method Definitions
		partial void OnCreated();
		partial void OnIdChanging(decimal value);
		partial void OnIdChanged();
		partial void ON_Patient_IDChanging(decimal value);
		partial void ON_Patient_IDChanged();
		partial void OnNameOnCardChanging(string value);
		partial void OnNameOnCardChanged();
		partial void OnCC_NumberChanging(decimal value);
		partial void OnCC_NumberChanged();
		partial void OnCardCategoryChanging(string value);
		partial void OnCardCategoryChanged();
		partial void OnExpiryMonthChanging(int value);
		partial void OnExpiryMonthChanged();
		partial void OnExpiryYearChanging(int value);
		partial void OnExpiryYearChanged();
		#endregion
		
		public tbl_Patient_Credit_Card_Detail()
		{
			OnCreated();
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Id", DbType="Decimal(18,0) NOT NULL", IsPrimaryKey=true)]
		public decimal Id
		{
			get
			{
				return this._Id;
			}
			set
			{
				if ((this._Id != value))
				{
					this.OnIdChanging(value);
					this.SendPropertyChanging();
					this._Id = value;
					this.SendPropertyChanged("Id");
					this.OnIdChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Patient_ID", DbType="Decimal(18,0) NOT NULL")]
		public decimal N_Patient_ID
		{
			get
			{
				return this._N_Patient_ID;
			}
			set
			{
				if ((this._N_Patient_ID != value))
				{
					this.ON_Patient_IDChanging(value);
					this.SendPropertyChanging();
					this._N_Patient_ID = value;
					this.SendPropertyChanged("N_Patient_ID");
					this.ON_Patient_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NameOnCard", DbType="VarChar(200) NOT NULL", CanBeNull=false)]
		public string NameOnCard
		{
			get
			{
				return this._NameOnCard;
			}
			set
			{
				if ((this._NameOnCard != value))
				{
					this.OnNameOnCardChanging(value);
					this.SendPropertyChanging();
					this._NameOnCard = value;
					this.SendPropertyChanged("NameOnCard");
					this.OnNameOnCardChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CC_Number", DbType="Decimal(16,0) NOT NULL")]
		public decimal CC_Number
		{
			get
			{
				return this._CC_Number;
			}
			set
			{
				if ((this._CC_Number != value))
				{
					this.OnCC_NumberChanging(value);
					this.SendPropertyChanging();
					this._CC_Number = value;
					this.SendPropertyChanged("CC_Number");
					this.OnCC_NumberChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CardCategory", DbType="VarChar(50) NOT NULL", CanBeNull=false)]
		public string CardCategory
		{
			get
			{
				return this._CardCategory;
			}
			set
			{
				if ((this._CardCategory != value))
				{
					this.OnCardCategoryChanging(value);
					this.SendPropertyChanging();
					this._CardCategory = value;
					this.SendPropertyChanged("CardCategory");
					this.OnCardCategoryChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ExpiryMonth", DbType="Int NOT NULL")]
		public int ExpiryMonth
		{
			get
			{
				return this._ExpiryMonth;
			}
			set
			{
				if ((this._ExpiryMonth != value))
				{
					this.OnExpiryMonthChanging(value);
					this.SendPropertyChanging();
					this._ExpiryMonth = value;
					this.SendPropertyChanged("ExpiryMonth");
					this.OnExpiryMonthChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ExpiryYear", DbType="Int NOT NULL")]
		public int ExpiryYear
		{
			get
			{
				return this._ExpiryYear;
			}
			set
			{
				if ((this._ExpiryYear != value))
				{
					this.OnExpiryYearChanging(value);
					this.SendPropertyChanging();
					this._ExpiryYear = value;
					this.SendPropertyChanged("ExpiryYear");
					this.OnExpiryYearChanged();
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
