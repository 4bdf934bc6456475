#pragma warning disable 1591
#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System;

	public class prc_S_tbl_Patient_Appointment_PatientResult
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
		
		public prc_S_tbl_Patient_Appointment_PatientResult()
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
	
	public class prc_S_tbl_Patient_ChildsResult
	{
		
		private decimal _N_Patient_ID;
		
		private string _VC_First_Name;
		
		private string _VC_Last_Name;
		
		private string _VC_Middle_Name;
		
		private string _VC_Suffix_Name;
		
		private string _VC_Gender;
		
		private string _SDT_DOB;
		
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
		
		private string _Created_Date;
		
		private string _VC_ModifiedBy_IDF;
		
		private System.Nullable<System.DateTime> _SDT_Modified_ON;
		
		private string _Modified_Date;
		
		private string _CreatedBy_Name;
		
		private string _ModifiedBy_Name;
		
		private System.Nullable<decimal> _N_Client_IDF;
		
		private string _VC_Client_Name;
		
		private string _VC_Chart_Number;
		
		private string _VC_Coverage_Status;
		
		private string _VC_School_Name;
		
		private string _VC_Type;
		
		private string _VC_Subscriber_Relationship;
		
		private System.Nullable<decimal> _N_Subscriber_ID;
		
		private string _VC_Subscriber_Name;
		
		private string _VC_Subscriber_Chart_Num;
		
		private string _VC_Subscriber_Relationship2;
		
		private System.Nullable<decimal> _N_Subscriber_ID2;
		
		private string _VC_Subscriber_Name2;
		
		private string _VC_Subscriber_Chart_Num2;
		
		private string _VC_Guardian_Relationship;
		
		private System.Nullable<decimal> _N_Guardian_ID;
		
		private string _VC_Guardian_Name;
		
		private System.Nullable<System.DateTime> _SDT_Signature_Date;
		
		public prc_S_tbl_Patient_ChildsResult()
		{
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_DOB", DbType="VarChar(10)")]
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Subscriber_Name", DbType="VarChar(200)")]
		public string VC_Subscriber_Name
		{
			get
			{
				return this._VC_Subscriber_Name;
			}
			set
			{
				if ((this._VC_Subscriber_Name != value))
				{
					this._VC_Subscriber_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Subscriber_Chart_Num", DbType="VarChar(200)")]
		public string VC_Subscriber_Chart_Num
		{
			get
			{
				return this._VC_Subscriber_Chart_Num;
			}
			set
			{
				if ((this._VC_Subscriber_Chart_Num != value))
				{
					this._VC_Subscriber_Chart_Num = value;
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Subscriber_Name2", DbType="VarChar(200)")]
		public string VC_Subscriber_Name2
		{
			get
			{
				return this._VC_Subscriber_Name2;
			}
			set
			{
				if ((this._VC_Subscriber_Name2 != value))
				{
					this._VC_Subscriber_Name2 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Subscriber_Chart_Num2", DbType="VarChar(200)")]
		public string VC_Subscriber_Chart_Num2
		{
			get
			{
				return this._VC_Subscriber_Chart_Num2;
			}
			set
			{
				if ((this._VC_Subscriber_Chart_Num2 != value))
				{
					this._VC_Subscriber_Chart_Num2 = value;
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Guardian_Name", DbType="VarChar(200)")]
		public string VC_Guardian_Name
		{
			get
			{
				return this._VC_Guardian_Name;
			}
			set
			{
				if ((this._VC_Guardian_Name != value))
				{
					this._VC_Guardian_Name = value;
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
	}
}
#pragma warning restore 1591
#pragma warning restore 1591
