#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_In_Client")]
	public class tbl_In_Client : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_Client_ID;
		
		private string _VC_Client_Name;
		
		private string _VC_DBA;
		
		private System.Nullable<decimal> _N_Ind_Code_IDF;
		
		private string _VC_Entity_Type;
		
		private string _VC_Speciality_Taxonomy;
		
		private string _VC_Address_1;
		
		private string _VC_Address_2;
		
		private string _VC_Country;
		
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
		
		private System.Nullable<bool> _B_Is_Chart_Auto;
		
		private string _VC_NPI;
		
		private string _VC_Tax_ID;
		
		private string _VC_CLIA;
		
		private string _VC_AX_Client_ID;
		
		private string _VC_Service_Code;
		
		private string _VC_Healing_Classification;
		
		private string _VC_System_Name;
		
		private string _VC_MAC_ID;
		
		private string _VC_CreatedBy_IDF;
		
		private System.Nullable<System.DateTime> _SD_Created_ON;
		
		private string _VC_ModifiedBy_IDF;
		
		private System.Nullable<System.DateTime> _SDT_Modified_ON;
		
		private string _VC_Client_Note;
		
		private string _VC_UID;
		
		private string _VC_PWD;
		
		private System.Nullable<bool> _B_Is_Deleted;
		
		private System.Nullable<System.DateTime> _SDT_Register_ON;
		
		private string _VC_SQuestion;
		
		private string _VC_SAnswer;
		
		private string _VC_Domain_Name;
		
		private string _VC_Terminals_Required;
		
		private string _VC_Users_Name;
		
		private System.Nullable<int> _N_ChartNumber_Type;
		
		private string _N_Starting_ChartNumber;
		
		private string _HF_Location;
		
		private string _ColorCode;
		
		private string _ColorName;
		
		private string _VC_Disclaimer_Note;
		
		private EntitySet<tbl_Ethnicity> _tbl_Ethnicities;
		
		private EntitySet<tbl_In_Client_Alternate_Location> _tbl_In_Client_Alternate_Locations;
		
		private EntitySet<tbl_In_Client_ClassificationSetup> _tbl_In_Client_ClassificationSetups;
		
		private EntitySet<tbl_In_Client_Healing_Hour> _tbl_In_Client_Healing_Hours;
		
		private EntitySet<tbl_In_Client_Provider> _tbl_In_Client_Providers;
		
		private EntitySet<tbl_In_Client_ReferringProvider> _tbl_In_Client_ReferringProviders;
		
		private EntitySet<tbl_In_Client_Resource> _tbl_In_Client_Resources;
		
		private EntitySet<tbl_In_Client_Staff> _tbl_In_Client_Staffs;
		
		private EntitySet<tbl_Language> _tbl_Languages;
		
		private EntitySet<tbl_Race> _tbl_Races;

		public tbl_In_Client()
		{
			this._tbl_Ethnicities = new EntitySet<tbl_Ethnicity>(new Action<tbl_Ethnicity>(this.attach_tbl_Ethnicities), new Action<tbl_Ethnicity>(this.detach_tbl_Ethnicities));
			this._tbl_In_Client_Alternate_Locations = new EntitySet<tbl_In_Client_Alternate_Location>(new Action<tbl_In_Client_Alternate_Location>(this.attach_tbl_In_Client_Alternate_Locations), new Action<tbl_In_Client_Alternate_Location>(this.detach_tbl_In_Client_Alternate_Locations));
			this._tbl_In_Client_ClassificationSetups = new EntitySet<tbl_In_Client_ClassificationSetup>(new Action<tbl_In_Client_ClassificationSetup>(this.attach_tbl_In_Client_ClassificationSetups), new Action<tbl_In_Client_ClassificationSetup>(this.detach_tbl_In_Client_ClassificationSetups));
			this._tbl_In_Client_Healing_Hours = new EntitySet<tbl_In_Client_Healing_Hour>(new Action<tbl_In_Client_Healing_Hour>(this.attach_tbl_In_Client_Healing_Hours), new Action<tbl_In_Client_Healing_Hour>(this.detach_tbl_In_Client_Healing_Hours));
			this._tbl_In_Client_Providers = new EntitySet<tbl_In_Client_Provider>(new Action<tbl_In_Client_Provider>(this.attach_tbl_In_Client_Providers), new Action<tbl_In_Client_Provider>(this.detach_tbl_In_Client_Providers));
			this._tbl_In_Client_ReferringProviders = new EntitySet<tbl_In_Client_ReferringProvider>(new Action<tbl_In_Client_ReferringProvider>(this.attach_tbl_In_Client_ReferringProviders), new Action<tbl_In_Client_ReferringProvider>(this.detach_tbl_In_Client_ReferringProviders));
			this._tbl_In_Client_Resources = new EntitySet<tbl_In_Client_Resource>(new Action<tbl_In_Client_Resource>(this.attach_tbl_In_Client_Resources), new Action<tbl_In_Client_Resource>(this.detach_tbl_In_Client_Resources));
			this._tbl_In_Client_Staffs = new EntitySet<tbl_In_Client_Staff>(new Action<tbl_In_Client_Staff>(this.attach_tbl_In_Client_Staffs), new Action<tbl_In_Client_Staff>(this.detach_tbl_In_Client_Staffs));
			this._tbl_Languages = new EntitySet<tbl_Language>(new Action<tbl_Language>(this.attach_tbl_Languages), new Action<tbl_Language>(this.detach_tbl_Languages));
			this._tbl_Races = new EntitySet<tbl_Race>(new Action<tbl_Race>(this.attach_tbl_Races), new Action<tbl_Race>(this.detach_tbl_Races));
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Client_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_Client_ID
		{
			get
			{
				return this._N_Client_ID;
			}
			set
			{
				if ((this._N_Client_ID != value))
				{
					this.SendPropertyChanging();
					this._N_Client_ID = value;
					this.SendPropertyChanged("N_Client_ID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Client_Name", DbType="VarChar(5000)")]
		public string VC_Client_Name
		{
			get
			{
				return this._VC_Client_Name;
			}
			set
			{
				if ((this._VC_Client_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_Client_Name = value;
					this.SendPropertyChanged("VC_Client_Name");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_DBA", DbType="VarChar(50)")]
		public string VC_DBA
		{
			get
			{
				return this._VC_DBA;
			}
			set
			{
				if ((this._VC_DBA != value))
				{
					this.SendPropertyChanging();
					this._VC_DBA = value;
					this.SendPropertyChanged("VC_DBA");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Ind_Code_IDF", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Ind_Code_IDF
		{
			get
			{
				return this._N_Ind_Code_IDF;
			}
			set
			{
				if ((this._N_Ind_Code_IDF != value))
				{
					this.SendPropertyChanging();
					this._N_Ind_Code_IDF = value;
					this.SendPropertyChanged("N_Ind_Code_IDF");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Entity_Type", DbType="VarChar(50)")]
		public string VC_Entity_Type
		{
			get
			{
				return this._VC_Entity_Type;
			}
			set
			{
				if ((this._VC_Entity_Type != value))
				{
					this.SendPropertyChanging();
					this._VC_Entity_Type = value;
					this.SendPropertyChanged("VC_Entity_Type");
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Chart_Auto", DbType="Bit")]
		public System.Nullable<bool> B_Is_Chart_Auto
		{
			get
			{
				return this._B_Is_Chart_Auto;
			}
			set
			{
				if ((this._B_Is_Chart_Auto != value))
				{
					this.SendPropertyChanging();
					this._B_Is_Chart_Auto = value;
					this.SendPropertyChanged("B_Is_Chart_Auto");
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_CLIA", DbType="VarChar(5000)")]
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_AX_Client_ID", DbType="VarChar(50)")]
		public string VC_AX_Client_ID
		{
			get
			{
				return this._VC_AX_Client_ID;
			}
			set
			{
				if ((this._VC_AX_Client_ID != value))
				{
					this.SendPropertyChanging();
					this._VC_AX_Client_ID = value;
					this.SendPropertyChanged("VC_AX_Client_ID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Service_Code", DbType="VarChar(1000)")]
		public string VC_Service_Code
		{
			get
			{
				return this._VC_Service_Code;
			}
			set
			{
				if ((this._VC_Service_Code != value))
				{
					this.SendPropertyChanging();
					this._VC_Service_Code = value;
					this.SendPropertyChanged("VC_Service_Code");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Healing_Classification", DbType="VarChar(1000)")]
		public string VC_Healing_Classification
		{
			get
			{
				return this._VC_Healing_Classification;
			}
			set
			{
				if ((this._VC_Healing_Classification != value))
				{
					this.SendPropertyChanging();
					this._VC_Healing_Classification = value;
					this.SendPropertyChanged("VC_Healing_Classification");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_System_Name", DbType="VarChar(100)")]
		public string VC_System_Name
		{
			get
			{
				return this._VC_System_Name;
			}
			set
			{
				if ((this._VC_System_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_System_Name = value;
					this.SendPropertyChanged("VC_System_Name");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_MAC_ID", DbType="VarChar(100)")]
		public string VC_MAC_ID
		{
			get
			{
				return this._VC_MAC_ID;
			}
			set
			{
				if ((this._VC_MAC_ID != value))
				{
					this.SendPropertyChanging();
					this._VC_MAC_ID = value;
					this.SendPropertyChanged("VC_MAC_ID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_CreatedBy_IDF", DbType="VarChar(50)")]
		public string VC_CreatedBy_IDF
		{
			get
			{
				return this._VC_CreatedBy_IDF;
			}
			set
			{
				if ((this._VC_CreatedBy_IDF != value))
				{
					this.SendPropertyChanging();
					this._VC_CreatedBy_IDF = value;
					this.SendPropertyChanged("VC_CreatedBy_IDF");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SD_Created_ON", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SD_Created_ON
		{
			get
			{
				return this._SD_Created_ON;
			}
			set
			{
				if ((this._SD_Created_ON != value))
				{
					this.SendPropertyChanging();
					this._SD_Created_ON = value;
					this.SendPropertyChanged("SD_Created_ON");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_ModifiedBy_IDF", DbType="VarChar(50)")]
		public string VC_ModifiedBy_IDF
		{
			get
			{
				return this._VC_ModifiedBy_IDF;
			}
			set
			{
				if ((this._VC_ModifiedBy_IDF != value))
				{
					this.SendPropertyChanging();
					this._VC_ModifiedBy_IDF = value;
					this.SendPropertyChanged("VC_ModifiedBy_IDF");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Modified_ON", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Modified_ON
		{
			get
			{
				return this._SDT_Modified_ON;
			}
			set
			{
				if ((this._SDT_Modified_ON != value))
				{
					this.SendPropertyChanging();
					this._SDT_Modified_ON = value;
					this.SendPropertyChanged("SDT_Modified_ON");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Client_Note", DbType="VarChar(5000)")]
		public string VC_Client_Note
		{
			get
			{
				return this._VC_Client_Note;
			}
			set
			{
				if ((this._VC_Client_Note != value))
				{
					this.SendPropertyChanging();
					this._VC_Client_Note = value;
					this.SendPropertyChanged("VC_Client_Note");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_UID", DbType="VarChar(50)")]
		public string VC_UID
		{
			get
			{
				return this._VC_UID;
			}
			set
			{
				if ((this._VC_UID != value))
				{
					this.SendPropertyChanging();
					this._VC_UID = value;
					this.SendPropertyChanged("VC_UID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_PWD", DbType="VarChar(1000)")]
		public string VC_PWD
		{
			get
			{
				return this._VC_PWD;
			}
			set
			{
				if ((this._VC_PWD != value))
				{
					this.SendPropertyChanging();
					this._VC_PWD = value;
					this.SendPropertyChanged("VC_PWD");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Deleted", DbType="Bit")]
		public System.Nullable<bool> B_Is_Deleted
		{
			get
			{
				return this._B_Is_Deleted;
			}
			set
			{
				if ((this._B_Is_Deleted != value))
				{
					this.SendPropertyChanging();
					this._B_Is_Deleted = value;
					this.SendPropertyChanged("B_Is_Deleted");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Register_ON", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Register_ON
		{
			get
			{
				return this._SDT_Register_ON;
			}
			set
			{
				if ((this._SDT_Register_ON != value))
				{
					this.SendPropertyChanging();
					this._SDT_Register_ON = value;
					this.SendPropertyChanged("SDT_Register_ON");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_SQuestion", DbType="VarChar(1000)")]
		public string VC_SQuestion
		{
			get
			{
				return this._VC_SQuestion;
			}
			set
			{
				if ((this._VC_SQuestion != value))
				{
					this.SendPropertyChanging();
					this._VC_SQuestion = value;
					this.SendPropertyChanged("VC_SQuestion");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_SAnswer", DbType="VarChar(1000)")]
		public string VC_SAnswer
		{
			get
			{
				return this._VC_SAnswer;
			}
			set
			{
				if ((this._VC_SAnswer != value))
				{
					this.SendPropertyChanging();
					this._VC_SAnswer = value;
					this.SendPropertyChanged("VC_SAnswer");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Domain_Name", DbType="VarChar(200)")]
		public string VC_Domain_Name
		{
			get
			{
				return this._VC_Domain_Name;
			}
			set
			{
				if ((this._VC_Domain_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_Domain_Name = value;
					this.SendPropertyChanged("VC_Domain_Name");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Terminals_Required", DbType="VarChar(50)")]
		public string VC_Terminals_Required
		{
			get
			{
				return this._VC_Terminals_Required;
			}
			set
			{
				if ((this._VC_Terminals_Required != value))
				{
					this.SendPropertyChanging();
					this._VC_Terminals_Required = value;
					this.SendPropertyChanged("VC_Terminals_Required");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Users_Name", DbType="VarChar(50)")]
		public string VC_Users_Name
		{
			get
			{
				return this._VC_Users_Name;
			}
			set
			{
				if ((this._VC_Users_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_Users_Name = value;
					this.SendPropertyChanged("VC_Users_Name");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_ChartNumber_Type", DbType="Int")]
		public System.Nullable<int> N_ChartNumber_Type
		{
			get
			{
				return this._N_ChartNumber_Type;
			}
			set
			{
				if ((this._N_ChartNumber_Type != value))
				{
					this.SendPropertyChanging();
					this._N_ChartNumber_Type = value;
					this.SendPropertyChanged("N_ChartNumber_Type");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Starting_ChartNumber", DbType="VarChar(50)")]
		public string N_Starting_ChartNumber
		{
			get
			{
				return this._N_Starting_ChartNumber;
			}
			set
			{
				if ((this._N_Starting_ChartNumber != value))
				{
					this.SendPropertyChanging();
					this._N_Starting_ChartNumber = value;
					this.SendPropertyChanged("N_Starting_ChartNumber");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_HF_Location", DbType="VarChar(55)")]
		public string HF_Location
		{
			get
			{
				return this._HF_Location;
			}
			set
			{
				if ((this._HF_Location != value))
				{
					this.SendPropertyChanging();
					this._HF_Location = value;
					this.SendPropertyChanged("HF_Location");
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Disclaimer_Note", DbType="VarChar(500)")]
		public string VC_Disclaimer_Note
		{
			get
			{
				return this._VC_Disclaimer_Note;
			}
			set
			{
				if ((this._VC_Disclaimer_Note != value))
				{
					this.SendPropertyChanging();
					this._VC_Disclaimer_Note = value;
					this.SendPropertyChanged("VC_Disclaimer_Note");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_tbl_Ethnicity", Storage="_tbl_Ethnicities", ThisKey="N_Client_ID", OtherKey="ClientID")]
		public EntitySet<tbl_Ethnicity> tbl_Ethnicities
		{
			get
			{
				return this._tbl_Ethnicities;
			}
			set
			{
				this._tbl_Ethnicities.Assign(value);
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_tbl_In_Client_Alternate_Location", Storage="_tbl_In_Client_Alternate_Locations", ThisKey="N_Client_ID", OtherKey="N_Client_IDF")]
		public EntitySet<tbl_In_Client_Alternate_Location> tbl_In_Client_Alternate_Locations
		{
			get
			{
				return this._tbl_In_Client_Alternate_Locations;
			}
			set
			{
				this._tbl_In_Client_Alternate_Locations.Assign(value);
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_tbl_In_Client_ClassificationSetup", Storage="_tbl_In_Client_ClassificationSetups", ThisKey="N_Client_ID", OtherKey="ClientID")]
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
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_tbl_In_Client_Healing_Hour", Storage="_tbl_In_Client_Healing_Hours", ThisKey="N_Client_ID", OtherKey="N_Client_IDF")]
		public EntitySet<tbl_In_Client_Healing_Hour> tbl_In_Client_Healing_Hours
		{
			get
			{
				return this._tbl_In_Client_Healing_Hours;
			}
			set
			{
				this._tbl_In_Client_Healing_Hours.Assign(value);
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_tbl_In_Client_Provider", Storage="_tbl_In_Client_Providers", ThisKey="N_Client_ID", OtherKey="N_Client_IDF")]
		public EntitySet<tbl_In_Client_Provider> tbl_In_Client_Providers
		{
			get
			{
				return this._tbl_In_Client_Providers;
			}
			set
			{
				this._tbl_In_Client_Providers.Assign(value);
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_tbl_In_Client_ReferringProvider", Storage="_tbl_In_Client_ReferringProviders", ThisKey="N_Client_ID", OtherKey="ClientID")]
		public EntitySet<tbl_In_Client_ReferringProvider> tbl_In_Client_ReferringProviders
		{
			get
			{
				return this._tbl_In_Client_ReferringProviders;
			}
			set
			{
				this._tbl_In_Client_ReferringProviders.Assign(value);
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_tbl_In_Client_Resource", Storage="_tbl_In_Client_Resources", ThisKey="N_Client_ID", OtherKey="ClientID")]
		public EntitySet<tbl_In_Client_Resource> tbl_In_Client_Resources
		{
			get
			{
				return this._tbl_In_Client_Resources;
			}
			set
			{
				this._tbl_In_Client_Resources.Assign(value);
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_tbl_In_Client_Staff", Storage="_tbl_In_Client_Staffs", ThisKey="N_Client_ID", OtherKey="ClientID")]
		public EntitySet<tbl_In_Client_Staff> tbl_In_Client_Staffs
		{
			get
			{
				return this._tbl_In_Client_Staffs;
			}
			set
			{
				this._tbl_In_Client_Staffs.Assign(value);
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_tbl_Language", Storage="_tbl_Languages", ThisKey="N_Client_ID", OtherKey="ClientID")]
		public EntitySet<tbl_Language> tbl_Languages
		{
			get
			{
				return this._tbl_Languages;
			}
			set
			{
				this._tbl_Languages.Assign(value);
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_tbl_Race", Storage="_tbl_Races", ThisKey="N_Client_ID", OtherKey="ClientID")]
		public EntitySet<tbl_Race> tbl_Races
		{
			get
			{
				return this._tbl_Races;
			}
			set
			{
				this._tbl_Races.Assign(value);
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
		
		private void attach_tbl_Ethnicities(tbl_Ethnicity entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client = this;
		}
		
		private void detach_tbl_Ethnicities(tbl_Ethnicity entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client = null;
		}
		
		private void attach_tbl_In_Client_Alternate_Locations(tbl_In_Client_Alternate_Location entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client = this;
		}
		
		private void detach_tbl_In_Client_Alternate_Locations(tbl_In_Client_Alternate_Location entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client = null;
		}
		
		private void attach_tbl_In_Client_ClassificationSetups(tbl_In_Client_ClassificationSetup entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client = this;
		}
		
		private void detach_tbl_In_Client_ClassificationSetups(tbl_In_Client_ClassificationSetup entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client = null;
		}
		
		private void attach_tbl_In_Client_Healing_Hours(tbl_In_Client_Healing_Hour entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client = this;
		}
		
		private void detach_tbl_In_Client_Healing_Hours(tbl_In_Client_Healing_Hour entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client = null;
		}
		
		private void attach_tbl_In_Client_Providers(tbl_In_Client_Provider entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client = this;
		}
		
		private void detach_tbl_In_Client_Providers(tbl_In_Client_Provider entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client = null;
		}
		
		private void attach_tbl_In_Client_ReferringProviders(tbl_In_Client_ReferringProvider entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client = this;
		}
		
		private void detach_tbl_In_Client_ReferringProviders(tbl_In_Client_ReferringProvider entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client = null;
		}
		
		private void attach_tbl_In_Client_Resources(tbl_In_Client_Resource entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client = this;
		}
		
		private void detach_tbl_In_Client_Resources(tbl_In_Client_Resource entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client = null;
		}
		
		private void attach_tbl_In_Client_Staffs(tbl_In_Client_Staff entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client = this;
		}
		
		private void detach_tbl_In_Client_Staffs(tbl_In_Client_Staff entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client = null;
		}
		
		private void attach_tbl_Languages(tbl_Language entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client = this;
		}
		
		private void detach_tbl_Languages(tbl_Language entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client = null;
		}
		
		private void attach_tbl_Races(tbl_Race entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client = this;
		}
		
		private void detach_tbl_Races(tbl_Race entity)
		{
			this.SendPropertyChanging();
			entity.tbl_In_Client = null;
		}
	}
}
#pragma warning restore 1591
