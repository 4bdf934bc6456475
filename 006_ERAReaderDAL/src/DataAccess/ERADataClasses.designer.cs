namespace ERAReader.DAL.DataAccess {
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System;



	public class prc_S_tbl_Insurance_ChildsResult
	{
		private decimal _N_Insurance_ID;
		
		private string _VC_Insurance_Company_Name;
		
		private string _VC_Insurance_Company_Code;
		
		private System.Nullable<bool> _B_Is_Bill_Electronic;
		
		private System.Nullable<bool> _B_Is_Claim_Bill_Electronic;
		
		private string _VC_Insurance_Address1;
		
		private string _VC_Insurance_Address2;
		
		private string _VC_Insurance_City;
		
		private string _VC_Insurance_State;
		
		private string _VC_Insurance_Zip_Code;
		
		private string _VC_Insurance_PO_Box;
		
		private string _VC_insurance_Country;
		
		private string _VC_Insurance_Phone;
		
		private string _VC_Insurance_Fax;
		
		private string _VC_Insurance_Email_ID;
		
		private string _VC_Insurance_Service_Code;
		
		private string _VC_Insurance_RSS_Link;
		
		private System.Nullable<decimal> _N_Insurance_Third_party_ID;
		
		private string _Third_party_Name;
		
		private string _VC_Insurance_Alias_Name;
		
		private string _VC_Insurance_Memo;
		
		private string _VC_Insurance_CreatedBy_IDF;
		
		private System.Nullable<System.DateTime> _SDT_Insurance_Created_ON;
		
		private string _Created_Date;
		
		private string _VC_Insurance_ModifiedBy_IDF;
		
		private System.Nullable<System.DateTime> _SDT_Insurance_Modified_ON;
		
		private string _Modified_Date;
		
		private string _CreatedBy_Name;
		
		private string _ModifiedBy_Name;
		
		public prc_S_tbl_Insurance_ChildsResult()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Insurance_ID", DbType="Decimal(18,0) NOT NULL")]
		public decimal N_Insurance_ID
		{
			get
			{
				return this._N_Insurance_ID;
			}
			set
			{
				if ((this._N_Insurance_ID != value))
				{
					this._N_Insurance_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Company_Name", DbType="VarChar(200)")]
		public string VC_Insurance_Company_Name
		{
			get
			{
				return this._VC_Insurance_Company_Name;
			}
			set
			{
				if ((this._VC_Insurance_Company_Name != value))
				{
					this._VC_Insurance_Company_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Company_Code", DbType="VarChar(50)")]
		public string VC_Insurance_Company_Code
		{
			get
			{
				return this._VC_Insurance_Company_Code;
			}
			set
			{
				if ((this._VC_Insurance_Company_Code != value))
				{
					this._VC_Insurance_Company_Code = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Bill_Electronic", DbType="Bit")]
		public System.Nullable<bool> B_Is_Bill_Electronic
		{
			get
			{
				return this._B_Is_Bill_Electronic;
			}
			set
			{
				if ((this._B_Is_Bill_Electronic != value))
				{
					this._B_Is_Bill_Electronic = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Claim_Bill_Electronic", DbType="Bit")]
		public System.Nullable<bool> B_Is_Claim_Bill_Electronic
		{
			get
			{
				return this._B_Is_Claim_Bill_Electronic;
			}
			set
			{
				if ((this._B_Is_Claim_Bill_Electronic != value))
				{
					this._B_Is_Claim_Bill_Electronic = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Address1", DbType="VarChar(75)")]
		public string VC_Insurance_Address1
		{
			get
			{
				return this._VC_Insurance_Address1;
			}
			set
			{
				if ((this._VC_Insurance_Address1 != value))
				{
					this._VC_Insurance_Address1 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Address2", DbType="VarChar(75)")]
		public string VC_Insurance_Address2
		{
			get
			{
				return this._VC_Insurance_Address2;
			}
			set
			{
				if ((this._VC_Insurance_Address2 != value))
				{
					this._VC_Insurance_Address2 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_City", DbType="VarChar(30)")]
		public string VC_Insurance_City
		{
			get
			{
				return this._VC_Insurance_City;
			}
			set
			{
				if ((this._VC_Insurance_City != value))
				{
					this._VC_Insurance_City = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_State", DbType="VarChar(30)")]
		public string VC_Insurance_State
		{
			get
			{
				return this._VC_Insurance_State;
			}
			set
			{
				if ((this._VC_Insurance_State != value))
				{
					this._VC_Insurance_State = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Zip_Code", DbType="VarChar(10)")]
		public string VC_Insurance_Zip_Code
		{
			get
			{
				return this._VC_Insurance_Zip_Code;
			}
			set
			{
				if ((this._VC_Insurance_Zip_Code != value))
				{
					this._VC_Insurance_Zip_Code = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_PO_Box", DbType="VarChar(10)")]
		public string VC_Insurance_PO_Box
		{
			get
			{
				return this._VC_Insurance_PO_Box;
			}
			set
			{
				if ((this._VC_Insurance_PO_Box != value))
				{
					this._VC_Insurance_PO_Box = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_insurance_Country", DbType="VarChar(30)")]
		public string VC_insurance_Country
		{
			get
			{
				return this._VC_insurance_Country;
			}
			set
			{
				if ((this._VC_insurance_Country != value))
				{
					this._VC_insurance_Country = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Phone", DbType="VarChar(20)")]
		public string VC_Insurance_Phone
		{
			get
			{
				return this._VC_Insurance_Phone;
			}
			set
			{
				if ((this._VC_Insurance_Phone != value))
				{
					this._VC_Insurance_Phone = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Fax", DbType="VarChar(20)")]
		public string VC_Insurance_Fax
		{
			get
			{
				return this._VC_Insurance_Fax;
			}
			set
			{
				if ((this._VC_Insurance_Fax != value))
				{
					this._VC_Insurance_Fax = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Email_ID", DbType="VarChar(100)")]
		public string VC_Insurance_Email_ID
		{
			get
			{
				return this._VC_Insurance_Email_ID;
			}
			set
			{
				if ((this._VC_Insurance_Email_ID != value))
				{
					this._VC_Insurance_Email_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Service_Code", DbType="VarChar(1000)")]
		public string VC_Insurance_Service_Code
		{
			get
			{
				return this._VC_Insurance_Service_Code;
			}
			set
			{
				if ((this._VC_Insurance_Service_Code != value))
				{
					this._VC_Insurance_Service_Code = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_RSS_Link", DbType="VarChar(100)")]
		public string VC_Insurance_RSS_Link
		{
			get
			{
				return this._VC_Insurance_RSS_Link;
			}
			set
			{
				if ((this._VC_Insurance_RSS_Link != value))
				{
					this._VC_Insurance_RSS_Link = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Insurance_Third_party_ID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Insurance_Third_party_ID
		{
			get
			{
				return this._N_Insurance_Third_party_ID;
			}
			set
			{
				if ((this._N_Insurance_Third_party_ID != value))
				{
					this._N_Insurance_Third_party_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Third_party_Name", DbType="VarChar(200)")]
		public string Third_party_Name
		{
			get
			{
				return this._Third_party_Name;
			}
			set
			{
				if ((this._Third_party_Name != value))
				{
					this._Third_party_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Alias_Name", DbType="VarChar(3000)")]
		public string VC_Insurance_Alias_Name
		{
			get
			{
				return this._VC_Insurance_Alias_Name;
			}
			set
			{
				if ((this._VC_Insurance_Alias_Name != value))
				{
					this._VC_Insurance_Alias_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Memo", DbType="VarChar(5000)")]
		public string VC_Insurance_Memo
		{
			get
			{
				return this._VC_Insurance_Memo;
			}
			set
			{
				if ((this._VC_Insurance_Memo != value))
				{
					this._VC_Insurance_Memo = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_CreatedBy_IDF", DbType="VarChar(20)")]
		public string VC_Insurance_CreatedBy_IDF
		{
			get
			{
				return this._VC_Insurance_CreatedBy_IDF;
			}
			set
			{
				if ((this._VC_Insurance_CreatedBy_IDF != value))
				{
					this._VC_Insurance_CreatedBy_IDF = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Insurance_Created_ON", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Insurance_Created_ON
		{
			get
			{
				return this._SDT_Insurance_Created_ON;
			}
			set
			{
				if ((this._SDT_Insurance_Created_ON != value))
				{
					this._SDT_Insurance_Created_ON = value;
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_ModifiedBy_IDF", DbType="VarChar(20)")]
		public string VC_Insurance_ModifiedBy_IDF
		{
			get
			{
				return this._VC_Insurance_ModifiedBy_IDF;
			}
			set
			{
				if ((this._VC_Insurance_ModifiedBy_IDF != value))
				{
					this._VC_Insurance_ModifiedBy_IDF = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Insurance_Modified_ON", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Insurance_Modified_ON
		{
			get
			{
				return this._SDT_Insurance_Modified_ON;
			}
			set
			{
				if ((this._SDT_Insurance_Modified_ON != value))
				{
					this._SDT_Insurance_Modified_ON = value;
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CreatedBy_Name", DbType="VarChar(20)")]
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ModifiedBy_Name", DbType="VarChar(20)")]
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
	
	public class prc_S_tbl_Module_MasterResult
	{
		
		private byte _TI_Module_ID;
		
		private string _VC_Module_Name;
		
		public prc_S_tbl_Module_MasterResult()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_TI_Module_ID", DbType="TinyInt NOT NULL")]
		public byte TI_Module_ID
		{
			get
			{
				return this._TI_Module_ID;
			}
			set
			{
				if ((this._TI_Module_ID != value))
				{
					this._TI_Module_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Module_Name", DbType="VarChar(50)")]
		public string VC_Module_Name
		{
			get
			{
				return this._VC_Module_Name;
			}
			set
			{
				if ((this._VC_Module_Name != value))
				{
					this._VC_Module_Name = value;
				}
			}
		}
	}
	
	public class prc_S_tbl_PatientResult
	{
		
		private System.Nullable<bool> _inv_bool;
		
		private decimal _N_Patient_ID;
		
		private string _PNAME;
		
		private string _Age;
		
		private string _VC_First_Name;
		
		private string _VC_Last_Name;
		
		private string _VC_Middle_Name;
		
		private string _VC_Suffix_Name;
		
		private string _VC_Gender;
		
		private System.Nullable<System.DateTime> _SDT_DOB;
		
		private string _PSDT_DOB;
		
		private string _VC_SSNumber;
		
		private string _VC_Address_1;
		
		private string _VC_Zip_Code;
		
		private string _VC_Country;
		
		private string _VC_State;
		
		private string _VC_City;
		
		private string _VC_Phone1;
		
		private string _VC_Email;
		
		private System.Nullable<decimal> _N_Client_IDF;
		
		private string _VC_Client_Name;
		
		private string _VC_Chart_Number;
		
		public prc_S_tbl_PatientResult()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_inv_bool", DbType="Bit")]
		public System.Nullable<bool> inv_bool
		{
			get
			{
				return this._inv_bool;
			}
			set
			{
				if ((this._inv_bool != value))
				{
					this._inv_bool = value;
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
					this._N_Patient_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PNAME", DbType="VarChar(200)")]
		public string PNAME
		{
			get
			{
				return this._PNAME;
			}
			set
			{
				if ((this._PNAME != value))
				{
					this._PNAME = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Age", DbType="VarChar(15)")]
		public string Age
		{
			get
			{
				return this._Age;
			}
			set
			{
				if ((this._Age != value))
				{
					this._Age = value;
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PSDT_DOB", DbType="VarChar(10)")]
		public string PSDT_DOB
		{
			get
			{
				return this._PSDT_DOB;
			}
			set
			{
				if ((this._PSDT_DOB != value))
				{
					this._PSDT_DOB = value;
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
	}
	
	public class prc_S_tbl_Patient_AppointmentResult
	{
		
		private decimal _N_Patient_App_ID;
		
		private System.Nullable<decimal> _N_Patient_IDF;
		
		private string _VC_Patient_Chart_No;
		
		private System.Nullable<decimal> _N_Patient_ID;
		
		private string _VC_Patient_Name;
		
		private System.Nullable<System.DateTime> _SDT_Patient_App_Date;
		
		private string _SDT_Patient_App_Date_Ind;
		
		private string _VC_Patient_App_S_Time;
		
		private string _VC_Patient_App_E_Time;
		
		private string _VC_Patient_App_Reason;
		
		private string _VC_Patient_App_Comment;
		
		private string _S_DATE;
		
		private string _VC_Patient_App_Created_By;
		
		private string _SDT_Patient_App_Created_Date;
		
		private string _App_TIME;
		
		private string _App_End_TIME;
		
		private string _APP_TIME_GROUP;
		
		private System.Nullable<bool> _B_App_Is_Deleted;
		
		private string _Age;
		
		private string _DOB;
		
		private string _VC_Patient_Sex;
		
		private string _VC_Patient_Open_Balance;
		
		private string _VC_Patient_Copay;
		
		private string _VC_Patient_Insurance;
		
		public prc_S_tbl_Patient_AppointmentResult()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Patient_App_ID", DbType="Decimal(18,0) NOT NULL")]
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
					this._N_Patient_App_ID = value;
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
					this._N_Patient_IDF = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Chart_No", DbType="VarChar(50)")]
		public string VC_Patient_Chart_No
		{
			get
			{
				return this._VC_Patient_Chart_No;
			}
			set
			{
				if ((this._VC_Patient_Chart_No != value))
				{
					this._VC_Patient_Chart_No = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Patient_ID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Patient_ID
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Name", DbType="VarChar(72)")]
		public string VC_Patient_Name
		{
			get
			{
				return this._VC_Patient_Name;
			}
			set
			{
				if ((this._VC_Patient_Name != value))
				{
					this._VC_Patient_Name = value;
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
					this._SDT_Patient_App_Date = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Patient_App_Date_Ind", DbType="VarChar(10)")]
		public string SDT_Patient_App_Date_Ind
		{
			get
			{
				return this._SDT_Patient_App_Date_Ind;
			}
			set
			{
				if ((this._SDT_Patient_App_Date_Ind != value))
				{
					this._SDT_Patient_App_Date_Ind = value;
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
					this._VC_Patient_App_S_Time = value;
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
					this._VC_Patient_App_E_Time = value;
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
					this._VC_Patient_App_Reason = value;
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
					this._VC_Patient_App_Comment = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_S_DATE", DbType="VarChar(30)")]
		public string S_DATE
		{
			get
			{
				return this._S_DATE;
			}
			set
			{
				if ((this._S_DATE != value))
				{
					this._S_DATE = value;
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
					this._VC_Patient_App_Created_By = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Patient_App_Created_Date", DbType="VarChar(10)")]
		public string SDT_Patient_App_Created_Date
		{
			get
			{
				return this._SDT_Patient_App_Created_Date;
			}
			set
			{
				if ((this._SDT_Patient_App_Created_Date != value))
				{
					this._SDT_Patient_App_Created_Date = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_App_TIME", DbType="VarChar(10)")]
		public string App_TIME
		{
			get
			{
				return this._App_TIME;
			}
			set
			{
				if ((this._App_TIME != value))
				{
					this._App_TIME = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_App_End_TIME", DbType="VarChar(10)")]
		public string App_End_TIME
		{
			get
			{
				return this._App_End_TIME;
			}
			set
			{
				if ((this._App_End_TIME != value))
				{
					this._App_End_TIME = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_APP_TIME_GROUP", DbType="VarChar(61)")]
		public string APP_TIME_GROUP
		{
			get
			{
				return this._APP_TIME_GROUP;
			}
			set
			{
				if ((this._APP_TIME_GROUP != value))
				{
					this._APP_TIME_GROUP = value;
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
					this._B_App_Is_Deleted = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Age", DbType="VarChar(15)")]
		public string Age
		{
			get
			{
				return this._Age;
			}
			set
			{
				if ((this._Age != value))
				{
					this._Age = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_DOB", DbType="VarChar(10)")]
		public string DOB
		{
			get
			{
				return this._DOB;
			}
			set
			{
				if ((this._DOB != value))
				{
					this._DOB = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Sex", DbType="VarChar(15)")]
		public string VC_Patient_Sex
		{
			get
			{
				return this._VC_Patient_Sex;
			}
			set
			{
				if ((this._VC_Patient_Sex != value))
				{
					this._VC_Patient_Sex = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Open_Balance", DbType="VarChar(1) NOT NULL", CanBeNull=false)]
		public string VC_Patient_Open_Balance
		{
			get
			{
				return this._VC_Patient_Open_Balance;
			}
			set
			{
				if ((this._VC_Patient_Open_Balance != value))
				{
					this._VC_Patient_Open_Balance = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Copay", DbType="VarChar(1) NOT NULL", CanBeNull=false)]
		public string VC_Patient_Copay
		{
			get
			{
				return this._VC_Patient_Copay;
			}
			set
			{
				if ((this._VC_Patient_Copay != value))
				{
					this._VC_Patient_Copay = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Insurance", DbType="VarChar(1) NOT NULL", CanBeNull=false)]
		public string VC_Patient_Insurance
		{
			get
			{
				return this._VC_Patient_Insurance;
			}
			set
			{
				if ((this._VC_Patient_Insurance != value))
				{
					this._VC_Patient_Insurance = value;
				}
			}
		}
	}
}
#pragma warning restore 1591
