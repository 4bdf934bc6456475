#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;


	public class prc_S_tbl_Hospital_MasterResult
	{
		
		private decimal _N_HS_ID;
		
		private string _VC_Name;
		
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
		
		private string _VC_NPI;
		
		private string _VC_Fax;
		
		public prc_S_tbl_Hospital_MasterResult()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_HS_ID", DbType="Decimal(18,0) NOT NULL")]
		public decimal N_HS_ID
		{
			get
			{
				return this._N_HS_ID;
			}
			set
			{
				if ((this._N_HS_ID != value))
				{
					this._N_HS_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Name", DbType="VarChar(200)")]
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
					this._VC_Name = value;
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
					this._VC_Address_1 = value;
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
					this._VC_Address_2 = value;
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
					this._VC_Country = value;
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
					this._VC_PO_Box = value;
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
					this._VC_Zip_Code = value;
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
					this._VC_State = value;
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
					this._VC_City = value;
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
					this._VC_Phone1 = value;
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
					this._VC_Phone_Type1 = value;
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
					this._VC_Phone2 = value;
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
					this._VC_Phone_Type2 = value;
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
					this._VC_Phone3 = value;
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
					this._VC_Phone_Type3 = value;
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
					this._VC_NPI = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Fax", DbType="VarChar(50)")]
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
					this._VC_Fax = value;
				}
			}
		}
	}

	public class prc_S_tbl_In_Client_ChildsResult
    {
		private decimal _N_Client_ID;
		
		private string _VC_Client_Name;
		
		private string _VC_DBA;
		
		private decimal? _N_Ind_Code_IDF;	

		private string _VC_Ind_Name;
		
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
		
		private bool? _B_Is_Chart_Auto;
		
		private string _VC_NPI;
		
		private string _VC_Tax_ID;
		
		private string _VC_CLIA;
		
		private string _VC_AX_Client_ID;
		
		private string _VC_Service_Code;
		
		private string _VC_Healing_Classification;
		
		private string _VC_System_Name;
		
		private string _VC_MAC_ID;
		
		private string _VC_Client_Note;
		
		private string _VC_UID;
		
		private string _VC_PWD;
		
		private string _VC_Domain_Name;
		
		private string _VC_Terminals_Required;
		
		private string _VC_Users_Name;
		
		private string _VC_CreatedBy_IDF;
		
		private System.Nullable<System.DateTime> _SD_Created_ON;
		
		private string _Created_Date;
		
		private string _VC_ModifiedBy_IDF;
		
		private System.Nullable<System.DateTime> _SDT_Modified_ON;
		
		private string _Modified_Date;
		
		private string _CreatedBy_Name;
		
		private string _ModifiedBy_Name;
		
		public prc_S_tbl_In_Client_ChildsResult()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Client_ID", DbType="Decimal(18,0) NOT NULL")]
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
					this._N_Client_ID = value;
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
					this._VC_Client_Name = value;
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
					this._VC_DBA = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Ind_Code_IDF", DbType="Decimal(18,0)")]
		public decimal? N_Ind_Code_IDF
		{
			get
			{
				return this._N_Ind_Code_IDF;
			}
			set
			{
				if ((this._N_Ind_Code_IDF != value))
				{
					this._N_Ind_Code_IDF = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Ind_Name", DbType="VarChar(50)")]
		public string VC_Ind_Name
		{
			get
			{
				return this._VC_Ind_Name;
			}
			set
			{
				if ((this._VC_Ind_Name != value))
				{
					this._VC_Ind_Name = value;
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
					this._VC_Entity_Type = value;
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
					this._VC_Speciality_Taxonomy = value;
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
					this._VC_Address_1 = value;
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
					this._VC_Address_2 = value;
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
					this._VC_Country = value;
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
					this._VC_Zip_Code = value;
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
					this._VC_State = value;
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
					this._VC_City = value;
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
					this._VC_Phone1 = value;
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
					this._VC_Phone_Type1 = value;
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
					this._VC_Phone2 = value;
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
					this._VC_Phone_Type2 = value;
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
					this._VC_Phone3 = value;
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
					this._VC_Phone_Type3 = value;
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
					this._VC_Fax = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Chart_Auto", DbType="Bit")]
		public bool? B_Is_Chart_Auto
		{
			get
			{
				return this._B_Is_Chart_Auto;
			}
			set
			{
				if ((this._B_Is_Chart_Auto != value))
				{
					this._B_Is_Chart_Auto = value;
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
					this._VC_NPI = value;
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
					this._VC_Tax_ID = value;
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
					this._VC_CLIA = value;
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
					this._VC_AX_Client_ID = value;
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
					this._VC_Service_Code = value;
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
					this._VC_Healing_Classification = value;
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
					this._VC_System_Name = value;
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
					this._VC_MAC_ID = value;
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
					this._VC_Client_Note = value;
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
					this._VC_UID = value;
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
					this._VC_PWD = value;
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
					this._VC_Domain_Name = value;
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
					this._VC_Terminals_Required = value;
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
					this._VC_Users_Name = value;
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
					this._VC_CreatedBy_IDF = value;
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
					this._SD_Created_ON = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Created_Date", DbType="VarChar(10)")]
		public string Created_Date
		{
			get
			{
				return this._Created_Date;
			}
			set
			{
				if ((this._Created_Date != value))
				{
					this._Created_Date = value;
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
					this._VC_ModifiedBy_IDF = value;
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
					this._SDT_Modified_ON = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Modified_Date", DbType="VarChar(10)")]
		public string Modified_Date
		{
			get
			{
				return this._Modified_Date;
			}
			set
			{
				if ((this._Modified_Date != value))
				{
					this._Modified_Date = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CreatedBy_Name", DbType="VarChar(71)")]
		public string CreatedBy_Name
		{
			get
			{
				return this._CreatedBy_Name;
			}
			set
			{
				if ((this._CreatedBy_Name != value))
				{
					this._CreatedBy_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ModifiedBy_Name", DbType="VarChar(71)")]
		public string ModifiedBy_Name
		{
			get
			{
				return this._ModifiedBy_Name;
			}
			set
			{
				if ((this._ModifiedBy_Name != value))
				{
					this._ModifiedBy_Name = value;
				}
			}
		}
	}
}
#pragma warning restore 1591
