#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System;
	
	public class prc_Get_tbl_User_MasterResult
	{
		private decimal _N_ID;
		
		private string _VC_Work_Group;
		
		private string _VC_Code;
		
		private string _VC_Last_Name;
		
		private string _VC_First_Name;
		
		private string _VC_Middle_Name;
		
		private string _VC_Login_ID;
		
		private string _VC_Password;
		
		private string _VC_Question;
		
		private string _VC_Answer;
		
		private string _VC_Designation;
		
		private string _VC_Phone;
		
		private string _VC_Fax;
		
		private string _VC_Email;
		
		private string _VC_Remark;
		
		private System.Nullable<bool> _B_Is_Admin;
		
		private System.Nullable<bool> _B_Is_Active;
		
		private System.Nullable<bool> _B_Is_Deleted;
		
		private string _VC_IP_Address;
		
		public prc_Get_tbl_User_MasterResult()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_ID", DbType="Decimal(18,0) NOT NULL")]
		public decimal N_ID
		{
			get
			{
				return this._N_ID;
			}
			set
			{
				if ((this._N_ID != value))
				{
					this._N_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Work_Group", DbType="VarChar(50)")]
		public string VC_Work_Group
		{
			get
			{
				return this._VC_Work_Group;
			}
			set
			{
				if ((this._VC_Work_Group != value))
				{
					this._VC_Work_Group = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Code", DbType="VarChar(50)")]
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
					this._VC_Code = value;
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
					this._VC_Middle_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Login_ID", DbType="VarChar(50)")]
		public string VC_Login_ID
		{
			get
			{
				return this._VC_Login_ID;
			}
			set
			{
				if ((this._VC_Login_ID != value))
				{
					this._VC_Login_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Password", DbType="VarChar(200)")]
		public string VC_Password
		{
			get
			{
				return this._VC_Password;
			}
			set
			{
				if ((this._VC_Password != value))
				{
					this._VC_Password = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Question", DbType="VarChar(200)")]
		public string VC_Question
		{
			get
			{
				return this._VC_Question;
			}
			set
			{
				if ((this._VC_Question != value))
				{
					this._VC_Question = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Answer", DbType="VarChar(100)")]
		public string VC_Answer
		{
			get
			{
				return this._VC_Answer;
			}
			set
			{
				if ((this._VC_Answer != value))
				{
					this._VC_Answer = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Designation", DbType="VarChar(50)")]
		public string VC_Designation
		{
			get
			{
				return this._VC_Designation;
			}
			set
			{
				if ((this._VC_Designation != value))
				{
					this._VC_Designation = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Phone", DbType="VarChar(50)")]
		public string VC_Phone
		{
			get
			{
				return this._VC_Phone;
			}
			set
			{
				if ((this._VC_Phone != value))
				{
					this._VC_Phone = value;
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Email", DbType="VarChar(50)")]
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Remark", DbType="VarChar(100)")]
		public string VC_Remark
		{
			get
			{
				return this._VC_Remark;
			}
			set
			{
				if ((this._VC_Remark != value))
				{
					this._VC_Remark = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Admin", DbType="Bit")]
		public System.Nullable<bool> B_Is_Admin
		{
			get
			{
				return this._B_Is_Admin;
			}
			set
			{
				if ((this._B_Is_Admin != value))
				{
					this._B_Is_Admin = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Active", DbType="Bit")]
		public System.Nullable<bool> B_Is_Active
		{
			get
			{
				return this._B_Is_Active;
			}
			set
			{
				if ((this._B_Is_Active != value))
				{
					this._B_Is_Active = value;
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_IP_Address", DbType="VarChar(50)")]
		public string VC_IP_Address
		{
			get
			{
				return this._VC_IP_Address;
			}
			set
			{
				if ((this._VC_IP_Address != value))
				{
					this._VC_IP_Address = value;
				}
			}
		}
	}
	
	public class prc_I_U_S_D_tbl_Company_MasterResult
	{
		private decimal _N_Company_ID;
		
		private decimal _N_Company_Random_ID;
		
		private string _VC_Company_Name;
		
		private string _VC_Company_Address1;
		
		private string _VC_Company_Address2;
		
		private string _VC_Company_City;
		
		private string _VC_Company_Country;
		
		private string _VC_Company_State;
		
		private string _VC_Company_Zip_Code;
		
		private System.Data.Linq.Binary _VC_Company_Logo;
		
		private string _VC_Primary_Contact_Salutation;
		
		private string _VC_Primary_Contact_First_Name;
		
		private string _VC_Primary_Contact_Initial;
		
		private string _VC_Primary_Contact_Last_Name;
		
		private string _VC_Primary_Contact_Nick_Name;
		
		private string _VC_Primary_Contact_Phone_Num;
		
		private string _VC_Primary_Contact_Cell_Num;
		
		private string _VC_Primary_Contact_Email_ID;
		
		private string _VC_Primary_Contact_Role;
		
		private string _VC_Secondary_Contact_Salutation;
		
		private string _VC_Secondary_Contact_First_Name;
		
		private string _VC_Secondary_Contact_Initial;
		
		private string _VC_Secondary_Contact_Last_Name;
		
		private string _VC_Secondary_Contact_Nick_Name;
		
		private string _VC_Secondary_Contact_Phone_Num;
		
		private string _VC_Secondary_Contact_Cell_Num;
		
		private string _VC_Secondary_Contact_Email_ID;
		
		private string _VC_Secondary_Contact_Role;
		
		private System.Nullable<byte> _N_Company_Level;
		
		private System.Nullable<bool> _B_Company_Is_Deleted;
		
		public prc_I_U_S_D_tbl_Company_MasterResult()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Company_ID", DbType="Decimal(18,0) NOT NULL")]
		public decimal N_Company_ID
		{
			get
			{
				return this._N_Company_ID;
			}
			set
			{
				if ((this._N_Company_ID != value))
				{
					this._N_Company_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Company_Random_ID", DbType="Decimal(18,0) NOT NULL")]
		public decimal N_Company_Random_ID
		{
			get
			{
				return this._N_Company_Random_ID;
			}
			set
			{
				if ((this._N_Company_Random_ID != value))
				{
					this._N_Company_Random_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Company_Name", DbType="VarChar(50) NOT NULL", CanBeNull=false)]
		public string VC_Company_Name
		{
			get
			{
				return this._VC_Company_Name;
			}
			set
			{
				if ((this._VC_Company_Name != value))
				{
					this._VC_Company_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Company_Address1", DbType="VarChar(50)")]
		public string VC_Company_Address1
		{
			get
			{
				return this._VC_Company_Address1;
			}
			set
			{
				if ((this._VC_Company_Address1 != value))
				{
					this._VC_Company_Address1 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Company_Address2", DbType="VarChar(50)")]
		public string VC_Company_Address2
		{
			get
			{
				return this._VC_Company_Address2;
			}
			set
			{
				if ((this._VC_Company_Address2 != value))
				{
					this._VC_Company_Address2 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Company_City", DbType="VarChar(50)")]
		public string VC_Company_City
		{
			get
			{
				return this._VC_Company_City;
			}
			set
			{
				if ((this._VC_Company_City != value))
				{
					this._VC_Company_City = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Company_Country", DbType="VarChar(50)")]
		public string VC_Company_Country
		{
			get
			{
				return this._VC_Company_Country;
			}
			set
			{
				if ((this._VC_Company_Country != value))
				{
					this._VC_Company_Country = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Company_State", DbType="VarChar(50)")]
		public string VC_Company_State
		{
			get
			{
				return this._VC_Company_State;
			}
			set
			{
				if ((this._VC_Company_State != value))
				{
					this._VC_Company_State = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Company_Zip_Code", DbType="VarChar(15)")]
		public string VC_Company_Zip_Code
		{
			get
			{
				return this._VC_Company_Zip_Code;
			}
			set
			{
				if ((this._VC_Company_Zip_Code != value))
				{
					this._VC_Company_Zip_Code = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Company_Logo", DbType="Image")]
		public System.Data.Linq.Binary VC_Company_Logo
		{
			get
			{
				return this._VC_Company_Logo;
			}
			set
			{
				if ((this._VC_Company_Logo != value))
				{
					this._VC_Company_Logo = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Primary_Contact_Salutation", DbType="VarChar(10)")]
		public string VC_Primary_Contact_Salutation
		{
			get
			{
				return this._VC_Primary_Contact_Salutation;
			}
			set
			{
				if ((this._VC_Primary_Contact_Salutation != value))
				{
					this._VC_Primary_Contact_Salutation = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Primary_Contact_First_Name", DbType="VarChar(50)")]
		public string VC_Primary_Contact_First_Name
		{
			get
			{
				return this._VC_Primary_Contact_First_Name;
			}
			set
			{
				if ((this._VC_Primary_Contact_First_Name != value))
				{
					this._VC_Primary_Contact_First_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Primary_Contact_Initial", DbType="VarChar(10)")]
		public string VC_Primary_Contact_Initial
		{
			get
			{
				return this._VC_Primary_Contact_Initial;
			}
			set
			{
				if ((this._VC_Primary_Contact_Initial != value))
				{
					this._VC_Primary_Contact_Initial = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Primary_Contact_Last_Name", DbType="VarChar(50)")]
		public string VC_Primary_Contact_Last_Name
		{
			get
			{
				return this._VC_Primary_Contact_Last_Name;
			}
			set
			{
				if ((this._VC_Primary_Contact_Last_Name != value))
				{
					this._VC_Primary_Contact_Last_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Primary_Contact_Nick_Name", DbType="VarChar(30)")]
		public string VC_Primary_Contact_Nick_Name
		{
			get
			{
				return this._VC_Primary_Contact_Nick_Name;
			}
			set
			{
				if ((this._VC_Primary_Contact_Nick_Name != value))
				{
					this._VC_Primary_Contact_Nick_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Primary_Contact_Phone_Num", DbType="VarChar(35)")]
		public string VC_Primary_Contact_Phone_Num
		{
			get
			{
				return this._VC_Primary_Contact_Phone_Num;
			}
			set
			{
				if ((this._VC_Primary_Contact_Phone_Num != value))
				{
					this._VC_Primary_Contact_Phone_Num = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Primary_Contact_Cell_Num", DbType="VarChar(35)")]
		public string VC_Primary_Contact_Cell_Num
		{
			get
			{
				return this._VC_Primary_Contact_Cell_Num;
			}
			set
			{
				if ((this._VC_Primary_Contact_Cell_Num != value))
				{
					this._VC_Primary_Contact_Cell_Num = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Primary_Contact_Email_ID", DbType="VarChar(75)")]
		public string VC_Primary_Contact_Email_ID
		{
			get
			{
				return this._VC_Primary_Contact_Email_ID;
			}
			set
			{
				if ((this._VC_Primary_Contact_Email_ID != value))
				{
					this._VC_Primary_Contact_Email_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Primary_Contact_Role", DbType="VarChar(50)")]
		public string VC_Primary_Contact_Role
		{
			get
			{
				return this._VC_Primary_Contact_Role;
			}
			set
			{
				if ((this._VC_Primary_Contact_Role != value))
				{
					this._VC_Primary_Contact_Role = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Secondary_Contact_Salutation", DbType="VarChar(10)")]
		public string VC_Secondary_Contact_Salutation
		{
			get
			{
				return this._VC_Secondary_Contact_Salutation;
			}
			set
			{
				if ((this._VC_Secondary_Contact_Salutation != value))
				{
					this._VC_Secondary_Contact_Salutation = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Secondary_Contact_First_Name", DbType="VarChar(50)")]
		public string VC_Secondary_Contact_First_Name
		{
			get
			{
				return this._VC_Secondary_Contact_First_Name;
			}
			set
			{
				if ((this._VC_Secondary_Contact_First_Name != value))
				{
					this._VC_Secondary_Contact_First_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Secondary_Contact_Initial", DbType="VarChar(10)")]
		public string VC_Secondary_Contact_Initial
		{
			get
			{
				return this._VC_Secondary_Contact_Initial;
			}
			set
			{
				if ((this._VC_Secondary_Contact_Initial != value))
				{
					this._VC_Secondary_Contact_Initial = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Secondary_Contact_Last_Name", DbType="VarChar(50)")]
		public string VC_Secondary_Contact_Last_Name
		{
			get
			{
				return this._VC_Secondary_Contact_Last_Name;
			}
			set
			{
				if ((this._VC_Secondary_Contact_Last_Name != value))
				{
					this._VC_Secondary_Contact_Last_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Secondary_Contact_Nick_Name", DbType="VarChar(30)")]
		public string VC_Secondary_Contact_Nick_Name
		{
			get
			{
				return this._VC_Secondary_Contact_Nick_Name;
			}
			set
			{
				if ((this._VC_Secondary_Contact_Nick_Name != value))
				{
					this._VC_Secondary_Contact_Nick_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Secondary_Contact_Phone_Num", DbType="VarChar(35)")]
		public string VC_Secondary_Contact_Phone_Num
		{
			get
			{
				return this._VC_Secondary_Contact_Phone_Num;
			}
			set
			{
				if ((this._VC_Secondary_Contact_Phone_Num != value))
				{
					this._VC_Secondary_Contact_Phone_Num = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Secondary_Contact_Cell_Num", DbType="VarChar(35)")]
		public string VC_Secondary_Contact_Cell_Num
		{
			get
			{
				return this._VC_Secondary_Contact_Cell_Num;
			}
			set
			{
				if ((this._VC_Secondary_Contact_Cell_Num != value))
				{
					this._VC_Secondary_Contact_Cell_Num = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Secondary_Contact_Email_ID", DbType="VarChar(75)")]
		public string VC_Secondary_Contact_Email_ID
		{
			get
			{
				return this._VC_Secondary_Contact_Email_ID;
			}
			set
			{
				if ((this._VC_Secondary_Contact_Email_ID != value))
				{
					this._VC_Secondary_Contact_Email_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Secondary_Contact_Role", DbType="VarChar(50)")]
		public string VC_Secondary_Contact_Role
		{
			get
			{
				return this._VC_Secondary_Contact_Role;
			}
			set
			{
				if ((this._VC_Secondary_Contact_Role != value))
				{
					this._VC_Secondary_Contact_Role = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Company_Level", DbType="TinyInt")]
		public System.Nullable<byte> N_Company_Level
		{
			get
			{
				return this._N_Company_Level;
			}
			set
			{
				if ((this._N_Company_Level != value))
				{
					this._N_Company_Level = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Company_Is_Deleted", DbType="Bit")]
		public System.Nullable<bool> B_Company_Is_Deleted
		{
			get
			{
				return this._B_Company_Is_Deleted;
			}
			set
			{
				if ((this._B_Company_Is_Deleted != value))
				{
					this._B_Company_Is_Deleted = value;
				}
			}
		}
	}
	
	public class prc_I_U_S_D_tbl_InsuranceResult
	{
		private decimal _N_Insurance_ID;
		
		private string _VC_Insurance_Company_Name;
		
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
		
		private string _VC_Insurance_Alias_Name;
		
		private string _VC_Insurance_Memo;
		
		private string _VC_Insurance_CreatedBy_IDF;
		
		private System.Nullable<System.DateTime> _SDT_Insurance_Created_ON;
		
		private string _VC_Insurance_ModifiedBy_IDF;
		
		private System.Nullable<System.DateTime> _SDT_Insurance_Modified_ON;
		
		private System.Nullable<bool> _B_Insurance_Is_Deleted;
		
		private string _VC_Insurance_Company_Code;
		
		private System.Nullable<bool> _B_Is_Bill_Electronic;
		
		private System.Nullable<bool> _B_Is_Claim_Bill_Electronic;
		
		public prc_I_U_S_D_tbl_InsuranceResult()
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Insurance_Is_Deleted", DbType="Bit")]
		public System.Nullable<bool> B_Insurance_Is_Deleted
		{
			get
			{
				return this._B_Insurance_Is_Deleted;
			}
			set
			{
				if ((this._B_Insurance_Is_Deleted != value))
				{
					this._B_Insurance_Is_Deleted = value;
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
	}
}
#pragma warning restore 1591
