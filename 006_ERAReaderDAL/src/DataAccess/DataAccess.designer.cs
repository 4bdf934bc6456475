#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Company_Master")]
	public partial class tbl_Company_Master : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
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
		
    #region Extensibility Method Definitions
    partial void OnCreated();
    partial void OnN_Company_IDChanging(decimal value);
    partial void OnN_Company_IDChanged();
    partial void OnN_Company_Random_IDChanging(decimal value);
    partial void OnN_Company_Random_IDChanged();
    partial void OnVC_Company_NameChanging(string value);
    partial void OnVC_Company_NameChanged();
    partial void OnVC_Company_Address1Changing(string value);
    partial void OnVC_Company_Address1Changed();
    partial void OnVC_Company_Address2Changing(string value);
    partial void OnVC_Company_Address2Changed();
    partial void OnVC_Company_CityChanging(string value);
    partial void OnVC_Company_CityChanged();
    partial void OnVC_Company_CountryChanging(string value);
    partial void OnVC_Company_CountryChanged();
    partial void OnVC_Company_StateChanging(string value);
    partial void OnVC_Company_StateChanged();
    partial void OnVC_Company_Zip_CodeChanging(string value);
    partial void OnVC_Company_Zip_CodeChanged();
    partial void OnVC_Company_LogoChanging(System.Data.Linq.Binary value);
    partial void OnVC_Company_LogoChanged();
    partial void OnVC_Primary_Contact_SalutationChanging(string value);
    partial void OnVC_Primary_Contact_SalutationChanged();
    partial void OnVC_Primary_Contact_First_NameChanging(string value);
    partial void OnVC_Primary_Contact_First_NameChanged();
    partial void OnVC_Primary_Contact_InitialChanging(string value);
    partial void OnVC_Primary_Contact_InitialChanged();
    partial void OnVC_Primary_Contact_Last_NameChanging(string value);
    partial void OnVC_Primary_Contact_Last_NameChanged();
    partial void OnVC_Primary_Contact_Nick_NameChanging(string value);
    partial void OnVC_Primary_Contact_Nick_NameChanged();
    partial void OnVC_Primary_Contact_Phone_NumChanging(string value);
    partial void OnVC_Primary_Contact_Phone_NumChanged();
    partial void OnVC_Primary_Contact_Cell_NumChanging(string value);
    partial void OnVC_Primary_Contact_Cell_NumChanged();
    partial void OnVC_Primary_Contact_Email_IDChanging(string value);
    partial void OnVC_Primary_Contact_Email_IDChanged();
    partial void OnVC_Primary_Contact_RoleChanging(string value);
    partial void OnVC_Primary_Contact_RoleChanged();
    partial void OnVC_Secondary_Contact_SalutationChanging(string value);
    partial void OnVC_Secondary_Contact_SalutationChanged();
    partial void OnVC_Secondary_Contact_First_NameChanging(string value);
    partial void OnVC_Secondary_Contact_First_NameChanged();
    partial void OnVC_Secondary_Contact_InitialChanging(string value);
    partial void OnVC_Secondary_Contact_InitialChanged();
    partial void OnVC_Secondary_Contact_Last_NameChanging(string value);
    partial void OnVC_Secondary_Contact_Last_NameChanged();
    partial void OnVC_Secondary_Contact_Nick_NameChanging(string value);
    partial void OnVC_Secondary_Contact_Nick_NameChanged();
    partial void OnVC_Secondary_Contact_Phone_NumChanging(string value);
    partial void OnVC_Secondary_Contact_Phone_NumChanged();
    partial void OnVC_Secondary_Contact_Cell_NumChanging(string value);
    partial void OnVC_Secondary_Contact_Cell_NumChanged();
    partial void OnVC_Secondary_Contact_Email_IDChanging(string value);
    partial void OnVC_Secondary_Contact_Email_IDChanged();
    partial void OnVC_Secondary_Contact_RoleChanging(string value);
    partial void OnVC_Secondary_Contact_RoleChanged();
    partial void OnN_Company_LevelChanging(System.Nullable<byte> value);
    partial void OnN_Company_LevelChanged();
    partial void OnB_Company_Is_DeletedChanging(System.Nullable<bool> value);
    partial void OnB_Company_Is_DeletedChanged();
    #endregion

		public tbl_Company_Master()
		{
			OnCreated();
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Company_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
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
					this.OnN_Company_IDChanging(value);
					this.SendPropertyChanging();
					this._N_Company_ID = value;
					this.SendPropertyChanged("N_Company_ID");
					this.OnN_Company_IDChanged();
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
					this.OnN_Company_Random_IDChanging(value);
					this.SendPropertyChanging();
					this._N_Company_Random_ID = value;
					this.SendPropertyChanged("N_Company_Random_ID");
					this.OnN_Company_Random_IDChanged();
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
					this.OnVC_Company_NameChanging(value);
					this.SendPropertyChanging();
					this._VC_Company_Name = value;
					this.SendPropertyChanged("VC_Company_Name");
					this.OnVC_Company_NameChanged();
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
					this.OnVC_Company_Address1Changing(value);
					this.SendPropertyChanging();
					this._VC_Company_Address1 = value;
					this.SendPropertyChanged("VC_Company_Address1");
					this.OnVC_Company_Address1Changed();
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
					this.OnVC_Company_Address2Changing(value);
					this.SendPropertyChanging();
					this._VC_Company_Address2 = value;
					this.SendPropertyChanged("VC_Company_Address2");
					this.OnVC_Company_Address2Changed();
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
					this.OnVC_Company_CityChanging(value);
					this.SendPropertyChanging();
					this._VC_Company_City = value;
					this.SendPropertyChanged("VC_Company_City");
					this.OnVC_Company_CityChanged();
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
					this.OnVC_Company_CountryChanging(value);
					this.SendPropertyChanging();
					this._VC_Company_Country = value;
					this.SendPropertyChanged("VC_Company_Country");
					this.OnVC_Company_CountryChanged();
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
					this.OnVC_Company_StateChanging(value);
					this.SendPropertyChanging();
					this._VC_Company_State = value;
					this.SendPropertyChanged("VC_Company_State");
					this.OnVC_Company_StateChanged();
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
					this.OnVC_Company_Zip_CodeChanging(value);
					this.SendPropertyChanging();
					this._VC_Company_Zip_Code = value;
					this.SendPropertyChanged("VC_Company_Zip_Code");
					this.OnVC_Company_Zip_CodeChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Company_Logo", DbType="Image", UpdateCheck=UpdateCheck.Never)]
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
					this.OnVC_Company_LogoChanging(value);
					this.SendPropertyChanging();
					this._VC_Company_Logo = value;
					this.SendPropertyChanged("VC_Company_Logo");
					this.OnVC_Company_LogoChanged();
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
					this.OnVC_Primary_Contact_SalutationChanging(value);
					this.SendPropertyChanging();
					this._VC_Primary_Contact_Salutation = value;
					this.SendPropertyChanged("VC_Primary_Contact_Salutation");
					this.OnVC_Primary_Contact_SalutationChanged();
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
					this.OnVC_Primary_Contact_First_NameChanging(value);
					this.SendPropertyChanging();
					this._VC_Primary_Contact_First_Name = value;
					this.SendPropertyChanged("VC_Primary_Contact_First_Name");
					this.OnVC_Primary_Contact_First_NameChanged();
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
					this.OnVC_Primary_Contact_InitialChanging(value);
					this.SendPropertyChanging();
					this._VC_Primary_Contact_Initial = value;
					this.SendPropertyChanged("VC_Primary_Contact_Initial");
					this.OnVC_Primary_Contact_InitialChanged();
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
					this.OnVC_Primary_Contact_Last_NameChanging(value);
					this.SendPropertyChanging();
					this._VC_Primary_Contact_Last_Name = value;
					this.SendPropertyChanged("VC_Primary_Contact_Last_Name");
					this.OnVC_Primary_Contact_Last_NameChanged();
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
					this.OnVC_Primary_Contact_Nick_NameChanging(value);
					this.SendPropertyChanging();
					this._VC_Primary_Contact_Nick_Name = value;
					this.SendPropertyChanged("VC_Primary_Contact_Nick_Name");
					this.OnVC_Primary_Contact_Nick_NameChanged();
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
					this.OnVC_Primary_Contact_Phone_NumChanging(value);
					this.SendPropertyChanging();
					this._VC_Primary_Contact_Phone_Num = value;
					this.SendPropertyChanged("VC_Primary_Contact_Phone_Num");
					this.OnVC_Primary_Contact_Phone_NumChanged();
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
					this.OnVC_Primary_Contact_Cell_NumChanging(value);
					this.SendPropertyChanging();
					this._VC_Primary_Contact_Cell_Num = value;
					this.SendPropertyChanged("VC_Primary_Contact_Cell_Num");
					this.OnVC_Primary_Contact_Cell_NumChanged();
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
					this.OnVC_Primary_Contact_Email_IDChanging(value);
					this.SendPropertyChanging();
					this._VC_Primary_Contact_Email_ID = value;
					this.SendPropertyChanged("VC_Primary_Contact_Email_ID");
					this.OnVC_Primary_Contact_Email_IDChanged();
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
					this.OnVC_Primary_Contact_RoleChanging(value);
					this.SendPropertyChanging();
					this._VC_Primary_Contact_Role = value;
					this.SendPropertyChanged("VC_Primary_Contact_Role");
					this.OnVC_Primary_Contact_RoleChanged();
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
					this.OnVC_Secondary_Contact_SalutationChanging(value);
					this.SendPropertyChanging();
					this._VC_Secondary_Contact_Salutation = value;
					this.SendPropertyChanged("VC_Secondary_Contact_Salutation");
					this.OnVC_Secondary_Contact_SalutationChanged();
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
					this.OnVC_Secondary_Contact_First_NameChanging(value);
					this.SendPropertyChanging();
					this._VC_Secondary_Contact_First_Name = value;
					this.SendPropertyChanged("VC_Secondary_Contact_First_Name");
					this.OnVC_Secondary_Contact_First_NameChanged();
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
					this.OnVC_Secondary_Contact_InitialChanging(value);
					this.SendPropertyChanging();
					this._VC_Secondary_Contact_Initial = value;
					this.SendPropertyChanged("VC_Secondary_Contact_Initial");
					this.OnVC_Secondary_Contact_InitialChanged();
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
					this.OnVC_Secondary_Contact_Last_NameChanging(value);
					this.SendPropertyChanging();
					this._VC_Secondary_Contact_Last_Name = value;
					this.SendPropertyChanged("VC_Secondary_Contact_Last_Name");
					this.OnVC_Secondary_Contact_Last_NameChanged();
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
					this.OnVC_Secondary_Contact_Nick_NameChanging(value);
					this.SendPropertyChanging();
					this._VC_Secondary_Contact_Nick_Name = value;
					this.SendPropertyChanged("VC_Secondary_Contact_Nick_Name");
					this.OnVC_Secondary_Contact_Nick_NameChanged();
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
					this.OnVC_Secondary_Contact_Phone_NumChanging(value);
					this.SendPropertyChanging();
					this._VC_Secondary_Contact_Phone_Num = value;
					this.SendPropertyChanged("VC_Secondary_Contact_Phone_Num");
					this.OnVC_Secondary_Contact_Phone_NumChanged();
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
					this.OnVC_Secondary_Contact_Cell_NumChanging(value);
					this.SendPropertyChanging();
					this._VC_Secondary_Contact_Cell_Num = value;
					this.SendPropertyChanged("VC_Secondary_Contact_Cell_Num");
					this.OnVC_Secondary_Contact_Cell_NumChanged();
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
					this.OnVC_Secondary_Contact_Email_IDChanging(value);
					this.SendPropertyChanging();
					this._VC_Secondary_Contact_Email_ID = value;
					this.SendPropertyChanged("VC_Secondary_Contact_Email_ID");
					this.OnVC_Secondary_Contact_Email_IDChanged();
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
					this.OnVC_Secondary_Contact_RoleChanging(value);
					this.SendPropertyChanging();
					this._VC_Secondary_Contact_Role = value;
					this.SendPropertyChanged("VC_Secondary_Contact_Role");
					this.OnVC_Secondary_Contact_RoleChanged();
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
					this.OnN_Company_LevelChanging(value);
					this.SendPropertyChanging();
					this._N_Company_Level = value;
					this.SendPropertyChanged("N_Company_Level");
					this.OnN_Company_LevelChanged();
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
					this.OnB_Company_Is_DeletedChanging(value);
					this.SendPropertyChanging();
					this._B_Company_Is_Deleted = value;
					this.SendPropertyChanged("B_Company_Is_Deleted");
					this.OnB_Company_Is_DeletedChanged();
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

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Country")]
	public partial class tbl_Country : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_Country_ID;
		
		private string _VC_Country_Name;
		
    #region Extensibility Method Definitions
    partial void OnCreated();
    partial void OnN_Country_IDChanging(decimal value);
    partial void OnN_Country_IDChanged();
    partial void OnVC_Country_NameChanging(string value);
    partial void OnVC_Country_NameChanged();
    #endregion

		public tbl_Country()
		{
			OnCreated();
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Country_ID", DbType="Decimal(18,0) NOT NULL", IsPrimaryKey=true)]
		public decimal N_Country_ID
		{
			get
			{
				return this._N_Country_ID;
			}
			set
			{
				if ((this._N_Country_ID != value))
				{
					this.OnN_Country_IDChanging(value);
					this.SendPropertyChanging();
					this._N_Country_ID = value;
					this.SendPropertyChanged("N_Country_ID");
					this.OnN_Country_IDChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Country_Name", DbType="VarChar(100) NOT NULL", CanBeNull=false)]
		public string VC_Country_Name
		{
			get
			{
				return this._VC_Country_Name;
			}
			set
			{
				if ((this._VC_Country_Name != value))
				{
					this.OnVC_Country_NameChanging(value);
					this.SendPropertyChanging();
					this._VC_Country_Name = value;
					this.SendPropertyChanged("VC_Country_Name");
					this.OnVC_Country_NameChanged();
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

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Country_State")]
	public partial class tbl_Country_State
	{
		
		private decimal _N_State_ID;
		
		private System.Nullable<decimal> _N_Country_IDF;
		
		private string _VC_State_Name;
		
    #region Extensibility Method Definitions
    partial void OnCreated();
    partial void OnN_State_IDChanging(decimal value);
    partial void OnN_State_IDChanged();
    partial void OnN_Country_IDFChanging(System.Nullable<decimal> value);
    partial void OnN_Country_IDFChanged();
    partial void OnVC_State_NameChanging(string value);
    partial void OnVC_State_NameChanged();
    #endregion

		public tbl_Country_State()
		{
			OnCreated();
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_State_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_State_ID
		{
			get
			{
				return this._N_State_ID;
			}
			set
			{
				if ((this._N_State_ID != value))
				{
					this.OnN_State_IDChanging(value);
					this._N_State_ID = value;
					this.OnN_State_IDChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Country_IDF", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Country_IDF
		{
			get
			{
				return this._N_Country_IDF;
			}
			set
			{
				if ((this._N_Country_IDF != value))
				{
					this.OnN_Country_IDFChanging(value);
					this._N_Country_IDF = value;
					this.OnN_Country_IDFChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_State_Name", DbType="VarChar(100)")]
		public string VC_State_Name
		{
			get
			{
				return this._VC_State_Name;
			}
			set
			{
				if ((this._VC_State_Name != value))
				{
					this.OnVC_State_NameChanging(value);
					this._VC_State_Name = value;
					this.OnVC_State_NameChanged();
				}
			}
		}
	}

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Country_Evrerex")]
	public partial class tbl_Country_Evrerex
	{
		
		private decimal _N_Country_ID;
		
		private string _VC_Country_Name;
		
    #region Extensibility Method Definitions
    partial void OnCreated();
    partial void OnN_Country_IDChanging(decimal value);
    partial void OnN_Country_IDChanged();
    partial void OnVC_Country_NameChanging(string value);
    partial void OnVC_Country_NameChanged();
    #endregion

		public tbl_Country_Evrerex()
		{
			OnCreated();
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Country_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_Country_ID
		{
			get
			{
				return this._N_Country_ID;
			}
			set
			{
				if ((this._N_Country_ID != value))
				{
					this.OnN_Country_IDChanging(value);
					this._N_Country_ID = value;
					this.OnN_Country_IDChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Country_Name", DbType="VarChar(100) NOT NULL", CanBeNull=false)]
		public string VC_Country_Name
		{
			get
			{
				return this._VC_Country_Name;
			}
			set
			{
				if ((this._VC_Country_Name != value))
				{
					this.OnVC_Country_NameChanging(value);
					this._VC_Country_Name = value;
					this.OnVC_Country_NameChanged();
				}
			}
		}
	}

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_CPT")]
	public partial class tbl_CPT
	{
		
		private decimal _N_ID;
		
		private string _VC_Code;
		
		private string _VC_Desc;
		
		private string _VC_Full_Desc;
		
		private System.Nullable<bool> _B_Is_Deleted;
		
    #region Extensibility Method Definitions
    partial void OnCreated();
    partial void OnN_IDChanging(decimal value);
    partial void OnN_IDChanged();
    partial void OnVC_CodeChanging(string value);
    partial void OnVC_CodeChanged();
    partial void OnVC_DescChanging(string value);
    partial void OnVC_DescChanged();
    partial void OnVC_Full_DescChanging(string value);
    partial void OnVC_Full_DescChanged();
    partial void OnB_Is_DeletedChanging(System.Nullable<bool> value);
    partial void OnB_Is_DeletedChanged();
    #endregion

		public tbl_CPT()
		{
			OnCreated();
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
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
					this.OnN_IDChanging(value);
					this._N_ID = value;
					this.OnN_IDChanged();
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
					this.OnVC_CodeChanging(value);
					this._VC_Code = value;
					this.OnVC_CodeChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Desc", DbType="VarChar(500)")]
		public string VC_Desc
		{
			get
			{
				return this._VC_Desc;
			}
			set
			{
				if ((this._VC_Desc != value))
				{
					this.OnVC_DescChanging(value);
					this._VC_Desc = value;
					this.OnVC_DescChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Full_Desc", DbType="VarChar(6000)")]
		public string VC_Full_Desc
		{
			get
			{
				return this._VC_Full_Desc;
			}
			set
			{
				if ((this._VC_Full_Desc != value))
				{
					this.OnVC_Full_DescChanging(value);
					this._VC_Full_Desc = value;
					this.OnVC_Full_DescChanged();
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
					this.OnB_Is_DeletedChanging(value);
					this._B_Is_Deleted = value;
					this.OnB_Is_DeletedChanged();
				}
			}
		}
	}
}
#pragma warning restore 1591
