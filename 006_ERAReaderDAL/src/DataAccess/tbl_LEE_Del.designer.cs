#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_LEE_Del")]
	public class tbl_LEE_Del
	{
		
		private decimal _N_Patient_ID;
		
		private string _VC_First_Name;
		
		private string _VC_Last_Name;
		
		private string _VC_Middle_Name;
		
		private string _VC_Suffix_Name;
		
		private string _VC_Gender;
		
		private System.Nullable<System.DateTime> _SDT_DOB;
		
		private string _VC_SSNumber;
		
		private string _VC_Handicaped;
		
		private string _VC_Handicaped_Note;
		
		private string _VC_Student_Status;
		
		private string _VC_Marital_Status;
		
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
		
		private string _VC_Email;
		
		private string _VC_Primery_Service_Provider;
		
		private string _VC_CreatedBy_IDF;
		
		private System.Nullable<System.DateTime> _SD_Created_ON;
		
		private string _VC_ModifiedBy_IDF;
		
		private System.Nullable<System.DateTime> _SDT_Modified_ON;
		
		private System.Nullable<bool> _B_Is_Deleted;
		
		private System.Nullable<decimal> _N_Client_IDF;
		
		private string _VC_Chart_Number;
		
		private string _VC_Coverage_Status;
		
		private string _VC_School_Name;
		
		private string _VC_Type;
		
		private string _VC_Subscriber_Relationship;
		
		private System.Nullable<decimal> _N_Subscriber_ID;
		
		private string _VC_Guardian_Relationship;
		
		private System.Nullable<decimal> _N_Guardian_ID;
		
		private System.Nullable<System.DateTime> _SDT_Signature_Date;
		
		private string _VC_Subscriber_Relationship2;
		
		private System.Nullable<decimal> _N_Subscriber_ID2;
		
		private string _VC_Session_User;
		
		private string _B_Is_Edit;
		
		private bool _B_Is_InActive;
		
		private System.Nullable<decimal> _EthnicityID;
		
		private System.Nullable<decimal> _RaceID;
		
		private System.Nullable<decimal> _LanguageID;
		
		private System.Nullable<decimal> _RelationShipID;
		
		private System.Nullable<bool> _B_Is_Ixtavio;
		
		private string _VC_Present_Status;
		
		private System.Nullable<decimal> _CoPayBalance;
		
		private System.Nullable<decimal> _OtherBalance;
		
		private System.Nullable<System.DateTime> _SDT_Migration_Date;
		
		public tbl_LEE_Del()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Patient_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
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
					this._N_Patient_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_First_Name", DbType="VarChar(50)")]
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
					this._VC_First_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Last_Name", DbType="VarChar(50)")]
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
					this._VC_Last_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Middle_Name", DbType="VarChar(10)")]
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
					this._VC_Middle_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Suffix_Name", DbType="VarChar(50)")]
		public string VC_Suffix_Name
		{
			get
			{
				return this._VC_Suffix_Name;
			}
			set
			{
				if ((this._VC_Suffix_Name != value))
				{
					this._VC_Suffix_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Gender", DbType="VarChar(20)")]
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
					this._VC_Gender = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_DOB", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_DOB
		{
			get
			{
				return this._SDT_DOB;
			}
			set
			{
				if ((this._SDT_DOB != value))
				{
					this._SDT_DOB = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_SSNumber", DbType="VarChar(50)")]
		public string VC_SSNumber
		{
			get
			{
				return this._VC_SSNumber;
			}
			set
			{
				if ((this._VC_SSNumber != value))
				{
					this._VC_SSNumber = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Handicaped", DbType="VarChar(50)")]
		public string VC_Handicaped
		{
			get
			{
				return this._VC_Handicaped;
			}
			set
			{
				if ((this._VC_Handicaped != value))
				{
					this._VC_Handicaped = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Handicaped_Note", DbType="VarChar(5000)")]
		public string VC_Handicaped_Note
		{
			get
			{
				return this._VC_Handicaped_Note;
			}
			set
			{
				if ((this._VC_Handicaped_Note != value))
				{
					this._VC_Handicaped_Note = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Student_Status", DbType="VarChar(50)")]
		public string VC_Student_Status
		{
			get
			{
				return this._VC_Student_Status;
			}
			set
			{
				if ((this._VC_Student_Status != value))
				{
					this._VC_Student_Status = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Marital_Status", DbType="VarChar(50)")]
		public string VC_Marital_Status
		{
			get
			{
				return this._VC_Marital_Status;
			}
			set
			{
				if ((this._VC_Marital_Status != value))
				{
					this._VC_Marital_Status = value;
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_PO_Box", DbType="VarChar(50)")]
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Email", DbType="VarChar(100)")]
		public string VC_Email
		{
			get
			{
				return this._VC_Email;
			}
			set
			{
				if ((this._VC_Email != value))
				{
					this._VC_Email = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Primery_Service_Provider", DbType="VarChar(1000)")]
		public string VC_Primery_Service_Provider
		{
			get
			{
				return this._VC_Primery_Service_Provider;
			}
			set
			{
				if ((this._VC_Primery_Service_Provider != value))
				{
					this._VC_Primery_Service_Provider = value;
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
					this._B_Is_Deleted = value;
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
					this._N_Client_IDF = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Chart_Number", DbType="VarChar(100)")]
		public string VC_Chart_Number
		{
			get
			{
				return this._VC_Chart_Number;
			}
			set
			{
				if ((this._VC_Chart_Number != value))
				{
					this._VC_Chart_Number = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Coverage_Status", DbType="VarChar(50)")]
		public string VC_Coverage_Status
		{
			get
			{
				return this._VC_Coverage_Status;
			}
			set
			{
				if ((this._VC_Coverage_Status != value))
				{
					this._VC_Coverage_Status = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_School_Name", DbType="VarChar(100)")]
		public string VC_School_Name
		{
			get
			{
				return this._VC_School_Name;
			}
			set
			{
				if ((this._VC_School_Name != value))
				{
					this._VC_School_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Type", DbType="VarChar(50)")]
		public string VC_Type
		{
			get
			{
				return this._VC_Type;
			}
			set
			{
				if ((this._VC_Type != value))
				{
					this._VC_Type = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Subscriber_Relationship", DbType="VarChar(50)")]
		public string VC_Subscriber_Relationship
		{
			get
			{
				return this._VC_Subscriber_Relationship;
			}
			set
			{
				if ((this._VC_Subscriber_Relationship != value))
				{
					this._VC_Subscriber_Relationship = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Subscriber_ID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Subscriber_ID
		{
			get
			{
				return this._N_Subscriber_ID;
			}
			set
			{
				if ((this._N_Subscriber_ID != value))
				{
					this._N_Subscriber_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Guardian_Relationship", DbType="VarChar(50)")]
		public string VC_Guardian_Relationship
		{
			get
			{
				return this._VC_Guardian_Relationship;
			}
			set
			{
				if ((this._VC_Guardian_Relationship != value))
				{
					this._VC_Guardian_Relationship = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Guardian_ID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Guardian_ID
		{
			get
			{
				return this._N_Guardian_ID;
			}
			set
			{
				if ((this._N_Guardian_ID != value))
				{
					this._N_Guardian_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Signature_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Signature_Date
		{
			get
			{
				return this._SDT_Signature_Date;
			}
			set
			{
				if ((this._SDT_Signature_Date != value))
				{
					this._SDT_Signature_Date = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Subscriber_Relationship2", DbType="VarChar(50)")]
		public string VC_Subscriber_Relationship2
		{
			get
			{
				return this._VC_Subscriber_Relationship2;
			}
			set
			{
				if ((this._VC_Subscriber_Relationship2 != value))
				{
					this._VC_Subscriber_Relationship2 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Subscriber_ID2", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Subscriber_ID2
		{
			get
			{
				return this._N_Subscriber_ID2;
			}
			set
			{
				if ((this._N_Subscriber_ID2 != value))
				{
					this._N_Subscriber_ID2 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Session_User", DbType="VarChar(50)")]
		public string VC_Session_User
		{
			get
			{
				return this._VC_Session_User;
			}
			set
			{
				if ((this._VC_Session_User != value))
				{
					this._VC_Session_User = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Edit", DbType="VarChar(3)")]
		public string B_Is_Edit
		{
			get
			{
				return this._B_Is_Edit;
			}
			set
			{
				if ((this._B_Is_Edit != value))
				{
					this._B_Is_Edit = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_InActive", DbType="Bit NOT NULL")]
		public bool B_Is_InActive
		{
			get
			{
				return this._B_Is_InActive;
			}
			set
			{
				if ((this._B_Is_InActive != value))
				{
					this._B_Is_InActive = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EthnicityID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> EthnicityID
		{
			get
			{
				return this._EthnicityID;
			}
			set
			{
				if ((this._EthnicityID != value))
				{
					this._EthnicityID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_RaceID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> RaceID
		{
			get
			{
				return this._RaceID;
			}
			set
			{
				if ((this._RaceID != value))
				{
					this._RaceID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_LanguageID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> LanguageID
		{
			get
			{
				return this._LanguageID;
			}
			set
			{
				if ((this._LanguageID != value))
				{
					this._LanguageID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_RelationShipID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> RelationShipID
		{
			get
			{
				return this._RelationShipID;
			}
			set
			{
				if ((this._RelationShipID != value))
				{
					this._RelationShipID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Ixtavio", DbType="Bit")]
		public System.Nullable<bool> B_Is_Ixtavio
		{
			get
			{
				return this._B_Is_Ixtavio;
			}
			set
			{
				if ((this._B_Is_Ixtavio != value))
				{
					this._B_Is_Ixtavio = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Present_Status", DbType="VarChar(50)")]
		public string VC_Present_Status
		{
			get
			{
				return this._VC_Present_Status;
			}
			set
			{
				if ((this._VC_Present_Status != value))
				{
					this._VC_Present_Status = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CoPayBalance", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> CoPayBalance
		{
			get
			{
				return this._CoPayBalance;
			}
			set
			{
				if ((this._CoPayBalance != value))
				{
					this._CoPayBalance = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_OtherBalance", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> OtherBalance
		{
			get
			{
				return this._OtherBalance;
			}
			set
			{
				if ((this._OtherBalance != value))
				{
					this._OtherBalance = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Migration_Date", DbType="DateTime")]
		public System.Nullable<System.DateTime> SDT_Migration_Date
		{
			get
			{
				return this._SDT_Migration_Date;
			}
			set
			{
				if ((this._SDT_Migration_Date != value))
				{
					this._SDT_Migration_Date = value;
				}
			}
		}
	}
}
#pragma warning restore 1591
