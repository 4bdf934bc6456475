namespace ERAReader.DAL.DataAccess
{
	using System;
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.ComponentModel;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.TBL_USA_ZIPCODE_CITY")]
	public class TBL_USA_ZIPCODE_CITY
	{
		
		private System.Nullable<decimal> _Zip_Code;
		
		private string _state;
		
		private string _City;
		
		private string _State_Full_Name;
		public TBL_USA_ZIPCODE_CITY()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Zip_Code", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> Zip_Code
		{
			get
			{
				return this._Zip_Code;
			}
			set
			{
				if ((this._Zip_Code != value))
				{
					this._Zip_Code = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_state", DbType="VarChar(100)")]
		public string state
		{
			get
			{
				return this._state;
			}
			set
			{
				if ((this._state != value))
				{
					this._state = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_City", DbType="VarChar(200)")]
		public string City
		{
			get
			{
				return this._City;
			}
			set
			{
				if ((this._City != value))
				{
					this._City = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_State_Full_Name", DbType="VarChar(200)")]
		public string State_Full_Name
		{
			get
			{
				return this._State_Full_Name;
			}
			set
			{
				if ((this._State_Full_Name != value))
				{
					this._State_Full_Name = value;
				}
			}
		}
	}
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_User")]
	public class tbl_User : INotifyPropertyChanging, INotifyPropertyChanged
	{
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private string _VC_User_Login_ID;
		
		private string _VC_User_Password;
		
		private decimal _N_Company_IDF;
		
		private string _VC_User_First_Name;
		
		private string _VC_User_Last_Name;
		
		private string _VC_User_Email_Id;
		
		private string _VC_User_Phone_Num;
		
		private string _VC_User_Cell_Num;
		
		private string _VC_User_Fax_Num;
		
		private string _VC_User_Level;
		
		private string _VC_User_IP_Address;
		
		private System.Nullable<System.DateTime> _SDT_Authentication_Request_date;
		
		private System.Nullable<bool> _B_Is_Authentication_File_Downloaded;
		
		private System.Nullable<System.DateTime> _SDT_Authentication_Approval_Date;
		
		private System.Nullable<bool> _B_User_Is_Active;
		
		private System.Nullable<bool> _B_User_Is_Deleted;

		public tbl_User()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Login_ID", DbType="VarChar(20) NOT NULL", CanBeNull=false, IsPrimaryKey=true)]
		public string VC_User_Login_ID
		{
			get
			{
				return this._VC_User_Login_ID;
			}
			set
			{
				if ((this._VC_User_Login_ID != value))
				{
					this.SendPropertyChanging();
					this._VC_User_Login_ID = value;
					this.SendPropertyChanged("VC_User_Login_ID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Password", DbType="VarChar(100) NOT NULL", CanBeNull=false)]
		public string VC_User_Password
		{
			get
			{
				return this._VC_User_Password;
			}
			set
			{
				if ((this._VC_User_Password != value))
				{
					this.SendPropertyChanging();
					this._VC_User_Password = value;
					this.SendPropertyChanged("VC_User_Password");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Company_IDF", DbType="Decimal(18,0) NOT NULL")]
		public decimal N_Company_IDF
		{
			get
			{
				return this._N_Company_IDF;
			}
			set
			{
				if ((this._N_Company_IDF != value))
				{
					this.SendPropertyChanging();
					this._N_Company_IDF = value;
					this.SendPropertyChanged("N_Company_IDF");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_First_Name", DbType="VarChar(35) NOT NULL", CanBeNull=false)]
		public string VC_User_First_Name
		{
			get
			{
				return this._VC_User_First_Name;
			}
			set
			{
				if ((this._VC_User_First_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_User_First_Name = value;
					this.SendPropertyChanged("VC_User_First_Name");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Last_Name", DbType="VarChar(35) NOT NULL", CanBeNull=false)]
		public string VC_User_Last_Name
		{
			get
			{
				return this._VC_User_Last_Name;
			}
			set
			{
				if ((this._VC_User_Last_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_User_Last_Name = value;
					this.SendPropertyChanged("VC_User_Last_Name");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Email_Id", DbType="VarChar(75)")]
		public string VC_User_Email_Id
		{
			get
			{
				return this._VC_User_Email_Id;
			}
			set
			{
				if ((this._VC_User_Email_Id != value))
				{
					this.SendPropertyChanging();
					this._VC_User_Email_Id = value;
					this.SendPropertyChanged("VC_User_Email_Id");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Phone_Num", DbType="VarChar(35)")]
		public string VC_User_Phone_Num
		{
			get
			{
				return this._VC_User_Phone_Num;
			}
			set
			{
				if ((this._VC_User_Phone_Num != value))
				{
					this.SendPropertyChanging();
					this._VC_User_Phone_Num = value;
					this.SendPropertyChanged("VC_User_Phone_Num");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Cell_Num", DbType="VarChar(35)")]
		public string VC_User_Cell_Num
		{
			get
			{
				return this._VC_User_Cell_Num;
			}
			set
			{
				if ((this._VC_User_Cell_Num != value))
				{
					this.SendPropertyChanging();
					this._VC_User_Cell_Num = value;
					this.SendPropertyChanged("VC_User_Cell_Num");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Fax_Num", DbType="VarChar(35)")]
		public string VC_User_Fax_Num
		{
			get
			{
				return this._VC_User_Fax_Num;
			}
			set
			{
				if ((this._VC_User_Fax_Num != value))
				{
					this.SendPropertyChanging();
					this._VC_User_Fax_Num = value;
					this.SendPropertyChanged("VC_User_Fax_Num");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Level", DbType="VarChar(10)")]
		public string VC_User_Level
		{
			get
			{
				return this._VC_User_Level;
			}
			set
			{
				if ((this._VC_User_Level != value))
				{
					this.SendPropertyChanging();
					this._VC_User_Level = value;
					this.SendPropertyChanged("VC_User_Level");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_IP_Address", DbType="VarChar(15)")]
		public string VC_User_IP_Address
		{
			get
			{
				return this._VC_User_IP_Address;
			}
			set
			{
				if ((this._VC_User_IP_Address != value))
				{
					this.SendPropertyChanging();
					this._VC_User_IP_Address = value;
					this.SendPropertyChanged("VC_User_IP_Address");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Authentication_Request_date", DbType="DateTime")]
		public System.Nullable<System.DateTime> SDT_Authentication_Request_date
		{
			get
			{
				return this._SDT_Authentication_Request_date;
			}
			set
			{
				if ((this._SDT_Authentication_Request_date != value))
				{
					this.SendPropertyChanging();
					this._SDT_Authentication_Request_date = value;
					this.SendPropertyChanged("SDT_Authentication_Request_date");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Authentication_File_Downloaded", DbType="Bit")]
		public System.Nullable<bool> B_Is_Authentication_File_Downloaded
		{
			get
			{
				return this._B_Is_Authentication_File_Downloaded;
			}
			set
			{
				if ((this._B_Is_Authentication_File_Downloaded != value))
				{
					this.SendPropertyChanging();
					this._B_Is_Authentication_File_Downloaded = value;
					this.SendPropertyChanged("B_Is_Authentication_File_Downloaded");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Authentication_Approval_Date", DbType="DateTime")]
		public System.Nullable<System.DateTime> SDT_Authentication_Approval_Date
		{
			get
			{
				return this._SDT_Authentication_Approval_Date;
			}
			set
			{
				if ((this._SDT_Authentication_Approval_Date != value))
				{
					this.SendPropertyChanging();
					this._SDT_Authentication_Approval_Date = value;
					this.SendPropertyChanged("SDT_Authentication_Approval_Date");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_User_Is_Active", DbType="Bit")]
		public System.Nullable<bool> B_User_Is_Active
		{
			get
			{
				return this._B_User_Is_Active;
			}
			set
			{
				if ((this._B_User_Is_Active != value))
				{
					this.SendPropertyChanging();
					this._B_User_Is_Active = value;
					this.SendPropertyChanged("B_User_Is_Active");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_User_Is_Deleted", DbType="Bit")]
		public System.Nullable<bool> B_User_Is_Deleted
		{
			get
			{
				return this._B_User_Is_Deleted;
			}
			set
			{
				if ((this._B_User_Is_Deleted != value))
				{
					this.SendPropertyChanging();
					this._B_User_Is_Deleted = value;
					this.SendPropertyChanged("B_User_Is_Deleted");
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
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_User_Master")]
	public class tbl_User_Master : INotifyPropertyChanging, INotifyPropertyChanged
	{
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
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
		
		private string _VC_Token;
		
		private System.Nullable<System.DateTime> _SDT_Login;

		public tbl_User_Master()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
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
					this.SendPropertyChanging();
					this._N_ID = value;
					this.SendPropertyChanged("N_ID");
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
					this.SendPropertyChanging();
					this._VC_Work_Group = value;
					this.SendPropertyChanged("VC_Work_Group");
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
					this.SendPropertyChanging();
					this._VC_Code = value;
					this.SendPropertyChanged("VC_Code");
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
					this.SendPropertyChanging();
					this._VC_Last_Name = value;
					this.SendPropertyChanged("VC_Last_Name");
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
					this.SendPropertyChanging();
					this._VC_First_Name = value;
					this.SendPropertyChanged("VC_First_Name");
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
					this.SendPropertyChanging();
					this._VC_Login_ID = value;
					this.SendPropertyChanged("VC_Login_ID");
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
					this.SendPropertyChanging();
					this._VC_Password = value;
					this.SendPropertyChanged("VC_Password");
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
					this.SendPropertyChanging();
					this._VC_Question = value;
					this.SendPropertyChanged("VC_Question");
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
					this.SendPropertyChanging();
					this._VC_Answer = value;
					this.SendPropertyChanged("VC_Answer");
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
					this.SendPropertyChanging();
					this._VC_Designation = value;
					this.SendPropertyChanged("VC_Designation");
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
					this.SendPropertyChanging();
					this._VC_Phone = value;
					this.SendPropertyChanged("VC_Phone");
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
					this.SendPropertyChanging();
					this._VC_Fax = value;
					this.SendPropertyChanged("VC_Fax");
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
					this.SendPropertyChanging();
					this._VC_Email = value;
					this.SendPropertyChanged("VC_Email");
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
					this.SendPropertyChanging();
					this._VC_Remark = value;
					this.SendPropertyChanged("VC_Remark");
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
					this.SendPropertyChanging();
					this._B_Is_Admin = value;
					this.SendPropertyChanged("B_Is_Admin");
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
					this.SendPropertyChanging();
					this._B_Is_Active = value;
					this.SendPropertyChanged("B_Is_Active");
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
					this.SendPropertyChanging();
					this._VC_IP_Address = value;
					this.SendPropertyChanged("VC_IP_Address");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Token", DbType="VarChar(50)")]
		public string VC_Token
		{
			get
			{
				return this._VC_Token;
			}
			set
			{
				if ((this._VC_Token != value))
				{
					this.SendPropertyChanging();
					this._VC_Token = value;
					this.SendPropertyChanged("VC_Token");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Login", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Login
		{
			get
			{
				return this._SDT_Login;
			}
			set
			{
				if ((this._SDT_Login != value))
				{
					this.SendPropertyChanging();
					this._SDT_Login = value;
					this.SendPropertyChanged("SDT_Login");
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
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_User_preference")]
	public class tbl_User_preference
	{
		
		private System.Nullable<decimal> _N_IDF;
		
		private string _VC_Field_Value;
		public tbl_User_preference()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_IDF", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_IDF
		{
			get
			{
				return this._N_IDF;
			}
			set
			{
				if ((this._N_IDF != value))
				{
					this._N_IDF = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Field_Value", DbType="VarChar(200)")]
		public string VC_Field_Value
		{
			get
			{
				return this._VC_Field_Value;
			}
			set
			{
				if ((this._VC_Field_Value != value))
				{
					this._VC_Field_Value = value;
				}
			}
		}
	}
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_User_Privilege")]
	public class tbl_User_Privilege
	{
		
		private System.Nullable<decimal> _N_IDF;
		
		private System.Nullable<decimal> _TI_Module_IDF;
		
		private System.Nullable<bool> _B_Allow_Create;
		
		private System.Nullable<bool> _B_Allow_Edit;
		
		private System.Nullable<bool> _B_Allow_Delete;
		
		private System.Nullable<bool> _B_Allow_View;
		public tbl_User_Privilege()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_IDF", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_IDF
		{
			get
			{
				return this._N_IDF;
			}
			set
			{
				if ((this._N_IDF != value))
				{
					this._N_IDF = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_TI_Module_IDF", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> TI_Module_IDF
		{
			get
			{
				return this._TI_Module_IDF;
			}
			set
			{
				if ((this._TI_Module_IDF != value))
				{
					this._TI_Module_IDF = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Allow_Create", DbType="Bit")]
		public System.Nullable<bool> B_Allow_Create
		{
			get
			{
				return this._B_Allow_Create;
			}
			set
			{
				if ((this._B_Allow_Create != value))
				{
					this._B_Allow_Create = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Allow_Edit", DbType="Bit")]
		public System.Nullable<bool> B_Allow_Edit
		{
			get
			{
				return this._B_Allow_Edit;
			}
			set
			{
				if ((this._B_Allow_Edit != value))
				{
					this._B_Allow_Edit = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Allow_Delete", DbType="Bit")]
		public System.Nullable<bool> B_Allow_Delete
		{
			get
			{
				return this._B_Allow_Delete;
			}
			set
			{
				if ((this._B_Allow_Delete != value))
				{
					this._B_Allow_Delete = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Allow_View", DbType="Bit")]
		public System.Nullable<bool> B_Allow_View
		{
			get
			{
				return this._B_Allow_View;
			}
			set
			{
				if ((this._B_Allow_View != value))
				{
					this._B_Allow_View = value;
				}
			}
		}
	}
}
#pragma warning restore 1591
