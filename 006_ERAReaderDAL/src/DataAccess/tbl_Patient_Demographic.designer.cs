#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Patient_Demographics")]
	public class tbl_Patient_Demographic : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_Patient_ID;
		
		private string _VC_Patient_Chart_No;
		
		private string _VC_Patient_Last_Name;
		
		private string _VC_Patient_First_Name;
		
		private string _VC_Patient_Middle_Initial;
		
		private string _VC_Patient_Suffix_Name;
		
		private string _VC_Patient_Home_Address1;
		
		private string _VC_Patient_Home_Address2;
		
		private string _VC_Patient_Home_City;
		
		private string _VC_Patient_Home_State;
		
		private string _VC_Patient_Home_Zip_Code;
		
		private string _VC_Patient_Home_Country;
		
		private string _VC_Patient_Home_Phone;
		
		private string _VC_Patient_Work_Phone;
		
		private string _VC_Patient_Cell_Phone;
		
		private string _VC_Patient_Personal_Email;
		
		private string _VC_Patient_Work_Email;
		
		private System.Nullable<System.DateTime> _SDT_Patient_DOB;
		
		private string _VC_Patient_Gender;
		
		private string _VC_Patient_Maritial_Status;
		
		private string _VC_Patient_SSN;
		
		private string _VC_Patient_Emergency_Contact_Info;
		
		private string _VC_Patient_Gurantor_Relationship;
		
		private string _VC_Patient_Gurantor_Last_Name;
		
		private string _VC_Patient_Gurantor_First_Name;
		
		private System.Nullable<System.DateTime> _VC_Patient_Gurantor_DOB;
		
		private string _VC_Patient_Gurantor_Gender;
		
		private string _VC_Patient_Gurantor_SSN;
		
		private string _VC_Patient_Gurantor_Personal_Email;
		
		private string _VC_Patient_Gurantor_Home_Address1;
		
		private string _VC_Patient_Gurantor_Home_Address2;
		
		private string _VC_Patient_Gurantor_City;
		
		private string _VC_Patient_Gurantor_State;
		
		private string _VC_Patient_Gurantor_Zip_Code;
		
		private string _VC_Patient_Gurantor_Country;
		
		private string _VC_Patient_Gurantor_Cell_Phone;
		
		private string _VC_Patient_Gurantor_Home_Phone;
		
		private string _VC_Patient_Gurantor_Work_Phone;
		
		private string _VC_Patient_Primary_Insurance_Name;
		
		private string _VC_Patient_Primary_Policy_Holder_Name;
		
		private string _VC_Patient_Primary_Policy_Holder_Relationship;
		
		private string _VC_Patient_Primary_Policy_No;
		
		private string _VC_Patient_Primary_Group_No;
		
		private System.Nullable<System.DateTime> _SDT_Patient_Primary_Policy_Date;
		
		private System.Nullable<System.DateTime> _SDT_Patient_Primary_Start_Date;
		
		private System.Nullable<System.DateTime> _SDT_Patient_Primary_End_Date;
		
		private string _VC_Patient_Secondary_Insurance_Name;
		
		private string _VC_Patient_Secondary_Policy_Holder_Name;
		
		private string _VC_Patient_Secondary_Policy_Holder_Relationship;
		
		private string _VC_Patient_Secondary_Policy_No;
		
		private string _VC_Patient_Secondary_Group_No;
		
		private System.Nullable<System.DateTime> _SDT_Patient_Secondary_Policy_Date;
		
		private System.Nullable<System.DateTime> _SDT_Patient_Secondary_Start_Date;
		
		private System.Nullable<System.DateTime> _SDT_Patient_Secondary_End_Date;
		
		private string _VC_Patient_Primary_Care_Physician;
		
		private string _VC_Patient_Referral_Source;
		
		private string _VC_Patient_Referring_Physician;
		
		private string _VC_Patient_Supervising_Physician;
		
		private System.Nullable<bool> _B_Patient_Signature_online;
		
		private System.Nullable<System.DateTime> _SDT_Patient_Signature_Date;
		
		private string _VC_Patient_Created_By_IDF;
		
		private System.Nullable<System.DateTime> _SDT_Patient_Created_On;
		
		private string _VC_Patient_Modified_By_IDF;
		
		private System.Nullable<System.DateTime> _SDT_Patient_Modified_On;
		
		private System.Nullable<System.DateTime> _SDT_Patient_Last_Visited_On;
		
		private System.Nullable<bool> _B_Patient_Is_Deleted;

		public event PropertyChangingEventHandler PropertyChanging;

		public event PropertyChangedEventHandler PropertyChanged;

		public tbl_Patient_Demographic()
		{
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Patient_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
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
					this.SendPropertyChanging();
					this._N_Patient_ID = value;
					this.SendPropertyChanged("N_Patient_ID");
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
					this.SendPropertyChanging();
					this._VC_Patient_Chart_No = value;
					this.SendPropertyChanged("VC_Patient_Chart_No");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Last_Name", DbType="VarChar(35)")]
		public string VC_Patient_Last_Name
		{
			get
			{
				return this._VC_Patient_Last_Name;
			}
			set
			{
				if ((this._VC_Patient_Last_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Last_Name = value;
					this.SendPropertyChanged("VC_Patient_Last_Name");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_First_Name", DbType="VarChar(35)")]
		public string VC_Patient_First_Name
		{
			get
			{
				return this._VC_Patient_First_Name;
			}
			set
			{
				if ((this._VC_Patient_First_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_First_Name = value;
					this.SendPropertyChanged("VC_Patient_First_Name");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Middle_Initial", DbType="VarChar(5)")]
		public string VC_Patient_Middle_Initial
		{
			get
			{
				return this._VC_Patient_Middle_Initial;
			}
			set
			{
				if ((this._VC_Patient_Middle_Initial != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Middle_Initial = value;
					this.SendPropertyChanged("VC_Patient_Middle_Initial");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Suffix_Name", DbType="VarChar(5)")]
		public string VC_Patient_Suffix_Name
		{
			get
			{
				return this._VC_Patient_Suffix_Name;
			}
			set
			{
				if ((this._VC_Patient_Suffix_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Suffix_Name = value;
					this.SendPropertyChanged("VC_Patient_Suffix_Name");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Home_Address1", DbType="VarChar(50)")]
		public string VC_Patient_Home_Address1
		{
			get
			{
				return this._VC_Patient_Home_Address1;
			}
			set
			{
				if ((this._VC_Patient_Home_Address1 != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Home_Address1 = value;
					this.SendPropertyChanged("VC_Patient_Home_Address1");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Home_Address2", DbType="VarChar(50)")]
		public string VC_Patient_Home_Address2
		{
			get
			{
				return this._VC_Patient_Home_Address2;
			}
			set
			{
				if ((this._VC_Patient_Home_Address2 != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Home_Address2 = value;
					this.SendPropertyChanged("VC_Patient_Home_Address2");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Home_City", DbType="VarChar(35)")]
		public string VC_Patient_Home_City
		{
			get
			{
				return this._VC_Patient_Home_City;
			}
			set
			{
				if ((this._VC_Patient_Home_City != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Home_City = value;
					this.SendPropertyChanged("VC_Patient_Home_City");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Home_State", DbType="VarChar(35)")]
		public string VC_Patient_Home_State
		{
			get
			{
				return this._VC_Patient_Home_State;
			}
			set
			{
				if ((this._VC_Patient_Home_State != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Home_State = value;
					this.SendPropertyChanged("VC_Patient_Home_State");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Home_Zip_Code", DbType="VarChar(10)")]
		public string VC_Patient_Home_Zip_Code
		{
			get
			{
				return this._VC_Patient_Home_Zip_Code;
			}
			set
			{
				if ((this._VC_Patient_Home_Zip_Code != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Home_Zip_Code = value;
					this.SendPropertyChanged("VC_Patient_Home_Zip_Code");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Home_Country", DbType="VarChar(30)")]
		public string VC_Patient_Home_Country
		{
			get
			{
				return this._VC_Patient_Home_Country;
			}
			set
			{
				if ((this._VC_Patient_Home_Country != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Home_Country = value;
					this.SendPropertyChanged("VC_Patient_Home_Country");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Home_Phone", DbType="VarChar(20)")]
		public string VC_Patient_Home_Phone
		{
			get
			{
				return this._VC_Patient_Home_Phone;
			}
			set
			{
				if ((this._VC_Patient_Home_Phone != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Home_Phone = value;
					this.SendPropertyChanged("VC_Patient_Home_Phone");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Work_Phone", DbType="VarChar(20)")]
		public string VC_Patient_Work_Phone
		{
			get
			{
				return this._VC_Patient_Work_Phone;
			}
			set
			{
				if ((this._VC_Patient_Work_Phone != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Work_Phone = value;
					this.SendPropertyChanged("VC_Patient_Work_Phone");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Cell_Phone", DbType="VarChar(20)")]
		public string VC_Patient_Cell_Phone
		{
			get
			{
				return this._VC_Patient_Cell_Phone;
			}
			set
			{
				if ((this._VC_Patient_Cell_Phone != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Cell_Phone = value;
					this.SendPropertyChanged("VC_Patient_Cell_Phone");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Personal_Email", DbType="VarChar(100)")]
		public string VC_Patient_Personal_Email
		{
			get
			{
				return this._VC_Patient_Personal_Email;
			}
			set
			{
				if ((this._VC_Patient_Personal_Email != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Personal_Email = value;
					this.SendPropertyChanged("VC_Patient_Personal_Email");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Work_Email", DbType="VarChar(100)")]
		public string VC_Patient_Work_Email
		{
			get
			{
				return this._VC_Patient_Work_Email;
			}
			set
			{
				if ((this._VC_Patient_Work_Email != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Work_Email = value;
					this.SendPropertyChanged("VC_Patient_Work_Email");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Patient_DOB", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Patient_DOB
		{
			get
			{
				return this._SDT_Patient_DOB;
			}
			set
			{
				if ((this._SDT_Patient_DOB != value))
				{
					this.SendPropertyChanging();
					this._SDT_Patient_DOB = value;
					this.SendPropertyChanged("SDT_Patient_DOB");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gender", DbType="VarChar(15)")]
		public string VC_Patient_Gender
		{
			get
			{
				return this._VC_Patient_Gender;
			}
			set
			{
				if ((this._VC_Patient_Gender != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Gender = value;
					this.SendPropertyChanged("VC_Patient_Gender");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Maritial_Status", DbType="VarChar(20)")]
		public string VC_Patient_Maritial_Status
		{
			get
			{
				return this._VC_Patient_Maritial_Status;
			}
			set
			{
				if ((this._VC_Patient_Maritial_Status != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Maritial_Status = value;
					this.SendPropertyChanged("VC_Patient_Maritial_Status");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_SSN", DbType="VarChar(100)")]
		public string VC_Patient_SSN
		{
			get
			{
				return this._VC_Patient_SSN;
			}
			set
			{
				if ((this._VC_Patient_SSN != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_SSN = value;
					this.SendPropertyChanged("VC_Patient_SSN");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Emergency_Contact_Info", DbType="VarChar(200)")]
		public string VC_Patient_Emergency_Contact_Info
		{
			get
			{
				return this._VC_Patient_Emergency_Contact_Info;
			}
			set
			{
				if ((this._VC_Patient_Emergency_Contact_Info != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Emergency_Contact_Info = value;
					this.SendPropertyChanged("VC_Patient_Emergency_Contact_Info");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_Relationship", DbType="VarChar(20)")]
		public string VC_Patient_Gurantor_Relationship
		{
			get
			{
				return this._VC_Patient_Gurantor_Relationship;
			}
			set
			{
				if ((this._VC_Patient_Gurantor_Relationship != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Gurantor_Relationship = value;
					this.SendPropertyChanged("VC_Patient_Gurantor_Relationship");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_Last_Name", DbType="VarChar(35)")]
		public string VC_Patient_Gurantor_Last_Name
		{
			get
			{
				return this._VC_Patient_Gurantor_Last_Name;
			}
			set
			{
				if ((this._VC_Patient_Gurantor_Last_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Gurantor_Last_Name = value;
					this.SendPropertyChanged("VC_Patient_Gurantor_Last_Name");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_First_Name", DbType="VarChar(35)")]
		public string VC_Patient_Gurantor_First_Name
		{
			get
			{
				return this._VC_Patient_Gurantor_First_Name;
			}
			set
			{
				if ((this._VC_Patient_Gurantor_First_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Gurantor_First_Name = value;
					this.SendPropertyChanged("VC_Patient_Gurantor_First_Name");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_DOB", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> VC_Patient_Gurantor_DOB
		{
			get
			{
				return this._VC_Patient_Gurantor_DOB;
			}
			set
			{
				if ((this._VC_Patient_Gurantor_DOB != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Gurantor_DOB = value;
					this.SendPropertyChanged("VC_Patient_Gurantor_DOB");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_Gender", DbType="VarChar(15)")]
		public string VC_Patient_Gurantor_Gender
		{
			get
			{
				return this._VC_Patient_Gurantor_Gender;
			}
			set
			{
				if ((this._VC_Patient_Gurantor_Gender != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Gurantor_Gender = value;
					this.SendPropertyChanged("VC_Patient_Gurantor_Gender");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_SSN", DbType="VarChar(100)")]
		public string VC_Patient_Gurantor_SSN
		{
			get
			{
				return this._VC_Patient_Gurantor_SSN;
			}
			set
			{
				if ((this._VC_Patient_Gurantor_SSN != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Gurantor_SSN = value;
					this.SendPropertyChanged("VC_Patient_Gurantor_SSN");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_Personal_Email", DbType="VarChar(100)")]
		public string VC_Patient_Gurantor_Personal_Email
		{
			get
			{
				return this._VC_Patient_Gurantor_Personal_Email;
			}
			set
			{
				if ((this._VC_Patient_Gurantor_Personal_Email != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Gurantor_Personal_Email = value;
					this.SendPropertyChanged("VC_Patient_Gurantor_Personal_Email");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_Home_Address1", DbType="VarChar(50)")]
		public string VC_Patient_Gurantor_Home_Address1
		{
			get
			{
				return this._VC_Patient_Gurantor_Home_Address1;
			}
			set
			{
				if ((this._VC_Patient_Gurantor_Home_Address1 != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Gurantor_Home_Address1 = value;
					this.SendPropertyChanged("VC_Patient_Gurantor_Home_Address1");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_Home_Address2", DbType="VarChar(50)")]
		public string VC_Patient_Gurantor_Home_Address2
		{
			get
			{
				return this._VC_Patient_Gurantor_Home_Address2;
			}
			set
			{
				if ((this._VC_Patient_Gurantor_Home_Address2 != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Gurantor_Home_Address2 = value;
					this.SendPropertyChanged("VC_Patient_Gurantor_Home_Address2");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_City", DbType="VarChar(35)")]
		public string VC_Patient_Gurantor_City
		{
			get
			{
				return this._VC_Patient_Gurantor_City;
			}
			set
			{
				if ((this._VC_Patient_Gurantor_City != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Gurantor_City = value;
					this.SendPropertyChanged("VC_Patient_Gurantor_City");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_State", DbType="VarChar(35)")]
		public string VC_Patient_Gurantor_State
		{
			get
			{
				return this._VC_Patient_Gurantor_State;
			}
			set
			{
				if ((this._VC_Patient_Gurantor_State != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Gurantor_State = value;
					this.SendPropertyChanged("VC_Patient_Gurantor_State");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_Zip_Code", DbType="VarChar(10)")]
		public string VC_Patient_Gurantor_Zip_Code
		{
			get
			{
				return this._VC_Patient_Gurantor_Zip_Code;
			}
			set
			{
				if ((this._VC_Patient_Gurantor_Zip_Code != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Gurantor_Zip_Code = value;
					this.SendPropertyChanged("VC_Patient_Gurantor_Zip_Code");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_Country", DbType="VarChar(50)")]
		public string VC_Patient_Gurantor_Country
		{
			get
			{
				return this._VC_Patient_Gurantor_Country;
			}
			set
			{
				if ((this._VC_Patient_Gurantor_Country != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Gurantor_Country = value;
					this.SendPropertyChanged("VC_Patient_Gurantor_Country");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_Cell_Phone", DbType="VarChar(20)")]
		public string VC_Patient_Gurantor_Cell_Phone
		{
			get
			{
				return this._VC_Patient_Gurantor_Cell_Phone;
			}
			set
			{
				if ((this._VC_Patient_Gurantor_Cell_Phone != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Gurantor_Cell_Phone = value;
					this.SendPropertyChanged("VC_Patient_Gurantor_Cell_Phone");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_Home_Phone", DbType="VarChar(20)")]
		public string VC_Patient_Gurantor_Home_Phone
		{
			get
			{
				return this._VC_Patient_Gurantor_Home_Phone;
			}
			set
			{
				if ((this._VC_Patient_Gurantor_Home_Phone != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Gurantor_Home_Phone = value;
					this.SendPropertyChanged("VC_Patient_Gurantor_Home_Phone");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_Work_Phone", DbType="VarChar(20)")]
		public string VC_Patient_Gurantor_Work_Phone
		{
			get
			{
				return this._VC_Patient_Gurantor_Work_Phone;
			}
			set
			{
				if ((this._VC_Patient_Gurantor_Work_Phone != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Gurantor_Work_Phone = value;
					this.SendPropertyChanged("VC_Patient_Gurantor_Work_Phone");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Primary_Insurance_Name", DbType="VarChar(50)")]
		public string VC_Patient_Primary_Insurance_Name
		{
			get
			{
				return this._VC_Patient_Primary_Insurance_Name;
			}
			set
			{
				if ((this._VC_Patient_Primary_Insurance_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Primary_Insurance_Name = value;
					this.SendPropertyChanged("VC_Patient_Primary_Insurance_Name");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Primary_Policy_Holder_Name", DbType="VarChar(75)")]
		public string VC_Patient_Primary_Policy_Holder_Name
		{
			get
			{
				return this._VC_Patient_Primary_Policy_Holder_Name;
			}
			set
			{
				if ((this._VC_Patient_Primary_Policy_Holder_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Primary_Policy_Holder_Name = value;
					this.SendPropertyChanged("VC_Patient_Primary_Policy_Holder_Name");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Primary_Policy_Holder_Relationship", DbType="VarChar(30)")]
		public string VC_Patient_Primary_Policy_Holder_Relationship
		{
			get
			{
				return this._VC_Patient_Primary_Policy_Holder_Relationship;
			}
			set
			{
				if ((this._VC_Patient_Primary_Policy_Holder_Relationship != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Primary_Policy_Holder_Relationship = value;
					this.SendPropertyChanged("VC_Patient_Primary_Policy_Holder_Relationship");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Primary_Policy_No", DbType="VarChar(15)")]
		public string VC_Patient_Primary_Policy_No
		{
			get
			{
				return this._VC_Patient_Primary_Policy_No;
			}
			set
			{
				if ((this._VC_Patient_Primary_Policy_No != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Primary_Policy_No = value;
					this.SendPropertyChanged("VC_Patient_Primary_Policy_No");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Primary_Group_No", DbType="VarChar(15)")]
		public string VC_Patient_Primary_Group_No
		{
			get
			{
				return this._VC_Patient_Primary_Group_No;
			}
			set
			{
				if ((this._VC_Patient_Primary_Group_No != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Primary_Group_No = value;
					this.SendPropertyChanged("VC_Patient_Primary_Group_No");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Patient_Primary_Policy_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Patient_Primary_Policy_Date
		{
			get
			{
				return this._SDT_Patient_Primary_Policy_Date;
			}
			set
			{
				if ((this._SDT_Patient_Primary_Policy_Date != value))
				{
					this.SendPropertyChanging();
					this._SDT_Patient_Primary_Policy_Date = value;
					this.SendPropertyChanged("SDT_Patient_Primary_Policy_Date");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Patient_Primary_Start_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Patient_Primary_Start_Date
		{
			get
			{
				return this._SDT_Patient_Primary_Start_Date;
			}
			set
			{
				if ((this._SDT_Patient_Primary_Start_Date != value))
				{
					this.SendPropertyChanging();
					this._SDT_Patient_Primary_Start_Date = value;
					this.SendPropertyChanged("SDT_Patient_Primary_Start_Date");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Patient_Primary_End_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Patient_Primary_End_Date
		{
			get
			{
				return this._SDT_Patient_Primary_End_Date;
			}
			set
			{
				if ((this._SDT_Patient_Primary_End_Date != value))
				{
					this.SendPropertyChanging();
					this._SDT_Patient_Primary_End_Date = value;
					this.SendPropertyChanged("SDT_Patient_Primary_End_Date");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Secondary_Insurance_Name", DbType="VarChar(50)")]
		public string VC_Patient_Secondary_Insurance_Name
		{
			get
			{
				return this._VC_Patient_Secondary_Insurance_Name;
			}
			set
			{
				if ((this._VC_Patient_Secondary_Insurance_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Secondary_Insurance_Name = value;
					this.SendPropertyChanged("VC_Patient_Secondary_Insurance_Name");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Secondary_Policy_Holder_Name", DbType="VarChar(75)")]
		public string VC_Patient_Secondary_Policy_Holder_Name
		{
			get
			{
				return this._VC_Patient_Secondary_Policy_Holder_Name;
			}
			set
			{
				if ((this._VC_Patient_Secondary_Policy_Holder_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Secondary_Policy_Holder_Name = value;
					this.SendPropertyChanged("VC_Patient_Secondary_Policy_Holder_Name");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Secondary_Policy_Holder_Relationship", DbType="VarChar(30)")]
		public string VC_Patient_Secondary_Policy_Holder_Relationship
		{
			get
			{
				return this._VC_Patient_Secondary_Policy_Holder_Relationship;
			}
			set
			{
				if ((this._VC_Patient_Secondary_Policy_Holder_Relationship != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Secondary_Policy_Holder_Relationship = value;
					this.SendPropertyChanged("VC_Patient_Secondary_Policy_Holder_Relationship");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Secondary_Policy_No", DbType="VarChar(15)")]
		public string VC_Patient_Secondary_Policy_No
		{
			get
			{
				return this._VC_Patient_Secondary_Policy_No;
			}
			set
			{
				if ((this._VC_Patient_Secondary_Policy_No != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Secondary_Policy_No = value;
					this.SendPropertyChanged("VC_Patient_Secondary_Policy_No");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Secondary_Group_No", DbType="VarChar(15)")]
		public string VC_Patient_Secondary_Group_No
		{
			get
			{
				return this._VC_Patient_Secondary_Group_No;
			}
			set
			{
				if ((this._VC_Patient_Secondary_Group_No != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Secondary_Group_No = value;
					this.SendPropertyChanged("VC_Patient_Secondary_Group_No");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Patient_Secondary_Policy_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Patient_Secondary_Policy_Date
		{
			get
			{
				return this._SDT_Patient_Secondary_Policy_Date;
			}
			set
			{
				if ((this._SDT_Patient_Secondary_Policy_Date != value))
				{
					this.SendPropertyChanging();
					this._SDT_Patient_Secondary_Policy_Date = value;
					this.SendPropertyChanged("SDT_Patient_Secondary_Policy_Date");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Patient_Secondary_Start_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Patient_Secondary_Start_Date
		{
			get
			{
				return this._SDT_Patient_Secondary_Start_Date;
			}
			set
			{
				if ((this._SDT_Patient_Secondary_Start_Date != value))
				{
					this.SendPropertyChanging();
					this._SDT_Patient_Secondary_Start_Date = value;
					this.SendPropertyChanged("SDT_Patient_Secondary_Start_Date");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Patient_Secondary_End_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Patient_Secondary_End_Date
		{
			get
			{
				return this._SDT_Patient_Secondary_End_Date;
			}
			set
			{
				if ((this._SDT_Patient_Secondary_End_Date != value))
				{
					this.SendPropertyChanging();
					this._SDT_Patient_Secondary_End_Date = value;
					this.SendPropertyChanged("SDT_Patient_Secondary_End_Date");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Primary_Care_Physician", DbType="VarChar(75)")]
		public string VC_Patient_Primary_Care_Physician
		{
			get
			{
				return this._VC_Patient_Primary_Care_Physician;
			}
			set
			{
				if ((this._VC_Patient_Primary_Care_Physician != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Primary_Care_Physician = value;
					this.SendPropertyChanged("VC_Patient_Primary_Care_Physician");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Referral_Source", DbType="VarChar(75)")]
		public string VC_Patient_Referral_Source
		{
			get
			{
				return this._VC_Patient_Referral_Source;
			}
			set
			{
				if ((this._VC_Patient_Referral_Source != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Referral_Source = value;
					this.SendPropertyChanged("VC_Patient_Referral_Source");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Referring_Physician", DbType="VarChar(75)")]
		public string VC_Patient_Referring_Physician
		{
			get
			{
				return this._VC_Patient_Referring_Physician;
			}
			set
			{
				if ((this._VC_Patient_Referring_Physician != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Referring_Physician = value;
					this.SendPropertyChanged("VC_Patient_Referring_Physician");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Supervising_Physician", DbType="VarChar(75)")]
		public string VC_Patient_Supervising_Physician
		{
			get
			{
				return this._VC_Patient_Supervising_Physician;
			}
			set
			{
				if ((this._VC_Patient_Supervising_Physician != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Supervising_Physician = value;
					this.SendPropertyChanged("VC_Patient_Supervising_Physician");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Patient_Signature_online", DbType="Bit")]
		public System.Nullable<bool> B_Patient_Signature_online
		{
			get
			{
				return this._B_Patient_Signature_online;
			}
			set
			{
				if ((this._B_Patient_Signature_online != value))
				{
					this.SendPropertyChanging();
					this._B_Patient_Signature_online = value;
					this.SendPropertyChanged("B_Patient_Signature_online");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Patient_Signature_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Patient_Signature_Date
		{
			get
			{
				return this._SDT_Patient_Signature_Date;
			}
			set
			{
				if ((this._SDT_Patient_Signature_Date != value))
				{
					this.SendPropertyChanging();
					this._SDT_Patient_Signature_Date = value;
					this.SendPropertyChanged("SDT_Patient_Signature_Date");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Created_By_IDF", DbType="VarChar(30)")]
		public string VC_Patient_Created_By_IDF
		{
			get
			{
				return this._VC_Patient_Created_By_IDF;
			}
			set
			{
				if ((this._VC_Patient_Created_By_IDF != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Created_By_IDF = value;
					this.SendPropertyChanged("VC_Patient_Created_By_IDF");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Patient_Created_On", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Patient_Created_On
		{
			get
			{
				return this._SDT_Patient_Created_On;
			}
			set
			{
				if ((this._SDT_Patient_Created_On != value))
				{
					this.SendPropertyChanging();
					this._SDT_Patient_Created_On = value;
					this.SendPropertyChanged("SDT_Patient_Created_On");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Modified_By_IDF", DbType="VarChar(30)")]
		public string VC_Patient_Modified_By_IDF
		{
			get
			{
				return this._VC_Patient_Modified_By_IDF;
			}
			set
			{
				if ((this._VC_Patient_Modified_By_IDF != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Modified_By_IDF = value;
					this.SendPropertyChanged("VC_Patient_Modified_By_IDF");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Patient_Modified_On", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Patient_Modified_On
		{
			get
			{
				return this._SDT_Patient_Modified_On;
			}
			set
			{
				if ((this._SDT_Patient_Modified_On != value))
				{
					this.SendPropertyChanging();
					this._SDT_Patient_Modified_On = value;
					this.SendPropertyChanged("SDT_Patient_Modified_On");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Patient_Last_Visited_On", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Patient_Last_Visited_On
		{
			get
			{
				return this._SDT_Patient_Last_Visited_On;
			}
			set
			{
				if ((this._SDT_Patient_Last_Visited_On != value))
				{
					this.SendPropertyChanging();
					this._SDT_Patient_Last_Visited_On = value;
					this.SendPropertyChanged("SDT_Patient_Last_Visited_On");
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Patient_Is_Deleted", DbType="Bit")]
		public System.Nullable<bool> B_Patient_Is_Deleted
		{
			get
			{
				return this._B_Patient_Is_Deleted;
			}
			set
			{
				if ((this._B_Patient_Is_Deleted != value))
				{
					this.SendPropertyChanging();
					this._B_Patient_Is_Deleted = value;
					this.SendPropertyChanged("B_Patient_Is_Deleted");
				}
			}
		}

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
