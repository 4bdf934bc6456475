namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Medi_Phy")]
	public partial class tbl_Medi_Phy : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _MedisoftPhyID;
		
		private System.Nullable<decimal> _ClientID;
		
		private string _Code;
		
		private string _Last_Name;
		
		private string _First_Name;
		
		private string _Middle_Initial;
		
		private string _Credentials;
		
		private string _Street_1;
		
		private string _Street_2;
		
		private string _City;
		
		private string _State;
		
		private string _Zip_Code;
		
		private string _Phone;
		
		private string _Fax;
		
		private string _SSN_or_Fed_Tax_ID;
		
		private System.Nullable<bool> _Federal_Tax_ID_Indicator;
		
		private string _License_Number;
		
		private System.Nullable<bool> _Signature_on_File;
		
		private string _Medicare_PIN;
		
		private string _Medicaid_PIN;
		
		private string _Champus_PIN;
		
		private string _Blue_Cross_Shield_PIN;
		
		private string _Commercial_PIN;
		
		private string _Group_PIN;
		
		private string _HMO_PIN;
		
		private string _PPO_PIN;
		
		private string _Medicare_Group_ID;
		
		private string _Medicaid_Group_ID;
		
		private string _BC_BS_Group_ID;
		
		private string _Other_Group_ID;
		
		private string _EMC_ID;
		
		private System.Nullable<bool> _Medicare_Particp_Provider;
		
		private string _UPIN;
		
		private string _Extra_1;
		
		private string _Extra_2;
		
		private string _Specialty;
		
		private System.Nullable<int> _Security_Level;
		
		private string _SB_Number;
		
		private string _SB_Report_File;
		
		private System.Nullable<System.DateTime> _SOF_Date;
		
		private string _User_Code;
		
		private System.Nullable<System.DateTime> _Date_Created;

		private string _TAT_Number;
		
		private string _CLIA_Number;
		
		private string _National_Provider_Identifier;
		
		private string _DEA_Registration;
		
		private string _EMail;
		
		private string _Office;
		
		private string _Cell;
		
		private System.Nullable<System.DateTime> _Date_Modified;
		
		private System.Nullable<bool> _Inactive;
		
		private System.Nullable<int> _EntityType;
		
		private System.Nullable<bool> _Hospice_Employee;
		
		private string _Payee_Number;
		
		private string _Taxonomy_Code;
		
		private string _Class;
		
		private string _Mammography_Cert_Num;
		
		private string _Care_Plan_Oversight_Number;
		
		private System.Nullable<bool> _Process_Eligibility;
		
		private System.Nullable<System.DateTime> _MigrationDate;
		
		public tbl_Medi_Phy()
		{
			OnCreated();
		}


		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_MedisoftPhyID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal MedisoftPhyID
		{
			get
			{
				return this._MedisoftPhyID;
			}
			set
			{
				if ((this._MedisoftPhyID != value))
				{
					this.OnMedisoftPhyIDChanging(value);
					this.SendPropertyChanging();
					this._MedisoftPhyID = value;
					this.SendPropertyChanged("MedisoftPhyID");
					this.OnMedisoftPhyIDChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ClientID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> ClientID
		{
			get
			{
				return this._ClientID;
			}
			set
			{
				if ((this._ClientID != value))
				{
					this.OnClientIDChanging(value);
					this.SendPropertyChanging();
					this._ClientID = value;
					this.SendPropertyChanged("ClientID");
					this.OnClientIDChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Code", DbType="VarChar(5)")]
		public string Code
		{
			get
			{
				return this._Code;
			}
			set
			{
				if ((this._Code != value))
				{
					this.OnCodeChanging(value);
					this.SendPropertyChanging();
					this._Code = value;
					this.SendPropertyChanged("Code");
					this.OnCodeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Last_Name", DbType="VarChar(20)")]
		public string Last_Name
		{
			get
			{
				return this._Last_Name;
			}
			set
			{
				if ((this._Last_Name != value))
				{
					this.OnLast_NameChanging(value);
					this.SendPropertyChanging();
					this._Last_Name = value;
					this.SendPropertyChanged("Last_Name");
					this.OnLast_NameChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_First_Name", DbType="VarChar(15)")]
		public string First_Name
		{
			get
			{
				return this._First_Name;
			}
			set
			{
				if ((this._First_Name != value))
				{
					this.OnFirst_NameChanging(value);
					this.SendPropertyChanging();
					this._First_Name = value;
					this.SendPropertyChanged("First_Name");
					this.OnFirst_NameChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Middle_Initial", DbType="VarChar(1)")]
		public string Middle_Initial
		{
			get
			{
				return this._Middle_Initial;
			}
			set
			{
				if ((this._Middle_Initial != value))
				{
					this.OnMiddle_InitialChanging(value);
					this.SendPropertyChanging();
					this._Middle_Initial = value;
					this.SendPropertyChanged("Middle_Initial");
					this.OnMiddle_InitialChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Credentials", DbType="VarChar(10)")]
		public string Credentials
		{
			get
			{
				return this._Credentials;
			}
			set
			{
				if ((this._Credentials != value))
				{
					this.OnCredentialsChanging(value);
					this.SendPropertyChanging();
					this._Credentials = value;
					this.SendPropertyChanged("Credentials");
					this.OnCredentialsChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Street_1", DbType="VarChar(30)")]
		public string Street_1
		{
			get
			{
				return this._Street_1;
			}
			set
			{
				if ((this._Street_1 != value))
				{
					this.OnStreet_1Changing(value);
					this.SendPropertyChanging();
					this._Street_1 = value;
					this.SendPropertyChanged("Street_1");
					this.OnStreet_1Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Street_2", DbType="VarChar(30)")]
		public string Street_2
		{
			get
			{
				return this._Street_2;
			}
			set
			{
				if ((this._Street_2 != value))
				{
					this.OnStreet_2Changing(value);
					this.SendPropertyChanging();
					this._Street_2 = value;
					this.SendPropertyChanged("Street_2");
					this.OnStreet_2Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_City", DbType="VarChar(20)")]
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
					this.OnCityChanging(value);
					this.SendPropertyChanging();
					this._City = value;
					this.SendPropertyChanged("City");
					this.OnCityChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_State", DbType="VarChar(2)")]
		public string State
		{
			get
			{
				return this._State;
			}
			set
			{
				if ((this._State != value))
				{
					this.OnStateChanging(value);
					this.SendPropertyChanging();
					this._State = value;
					this.SendPropertyChanged("State");
					this.OnStateChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Zip_Code", DbType="VarChar(10)")]
		public string Zip_Code
		{
			get
			{
				return this._Zip_Code;
			}
			set
			{
				if ((this._Zip_Code != value))
				{
					this.OnZip_CodeChanging(value);
					this.SendPropertyChanging();
					this._Zip_Code = value;
					this.SendPropertyChanged("Zip_Code");
					this.OnZip_CodeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Phone", DbType="VarChar(13)")]
		public string Phone
		{
			get
			{
				return this._Phone;
			}
			set
			{
				if ((this._Phone != value))
				{
					this.OnPhoneChanging(value);
					this.SendPropertyChanging();
					this._Phone = value;
					this.SendPropertyChanged("Phone");
					this.OnPhoneChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Fax", DbType="VarChar(13)")]
		public string Fax
		{
			get
			{
				return this._Fax;
			}
			set
			{
				if ((this._Fax != value))
				{
					this.OnFaxChanging(value);
					this.SendPropertyChanging();
					this._Fax = value;
					this.SendPropertyChanged("Fax");
					this.OnFaxChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SSN_or_Fed_Tax_ID", DbType="VarChar(11)")]
		public string SSN_or_Fed_Tax_ID
		{
			get
			{
				return this._SSN_or_Fed_Tax_ID;
			}
			set
			{
				if ((this._SSN_or_Fed_Tax_ID != value))
				{
					this.OnSSN_or_Fed_Tax_IDChanging(value);
					this.SendPropertyChanging();
					this._SSN_or_Fed_Tax_ID = value;
					this.SendPropertyChanged("SSN_or_Fed_Tax_ID");
					this.OnSSN_or_Fed_Tax_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Federal_Tax_ID_Indicator", DbType="Bit")]
		public System.Nullable<bool> Federal_Tax_ID_Indicator
		{
			get
			{
				return this._Federal_Tax_ID_Indicator;
			}
			set
			{
				if ((this._Federal_Tax_ID_Indicator != value))
				{
					this.OnFederal_Tax_ID_IndicatorChanging(value);
					this.SendPropertyChanging();
					this._Federal_Tax_ID_Indicator = value;
					this.SendPropertyChanged("Federal_Tax_ID_Indicator");
					this.OnFederal_Tax_ID_IndicatorChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_License_Number", DbType="VarChar(15)")]
		public string License_Number
		{
			get
			{
				return this._License_Number;
			}
			set
			{
				if ((this._License_Number != value))
				{
					this.OnLicense_NumberChanging(value);
					this.SendPropertyChanging();
					this._License_Number = value;
					this.SendPropertyChanged("License_Number");
					this.OnLicense_NumberChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Signature_on_File", DbType="Bit")]
		public System.Nullable<bool> Signature_on_File
		{
			get
			{
				return this._Signature_on_File;
			}
			set
			{
				if ((this._Signature_on_File != value))
				{
					this.OnSignature_on_FileChanging(value);
					this.SendPropertyChanging();
					this._Signature_on_File = value;
					this.SendPropertyChanged("Signature_on_File");
					this.OnSignature_on_FileChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Medicare_PIN", DbType="VarChar(20)")]
		public string Medicare_PIN
		{
			get
			{
				return this._Medicare_PIN;
			}
			set
			{
				if ((this._Medicare_PIN != value))
				{
					this.OnMedicare_PINChanging(value);
					this.SendPropertyChanging();
					this._Medicare_PIN = value;
					this.SendPropertyChanged("Medicare_PIN");
					this.OnMedicare_PINChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Medicaid_PIN", DbType="VarChar(20)")]
		public string Medicaid_PIN
		{
			get
			{
				return this._Medicaid_PIN;
			}
			set
			{
				if ((this._Medicaid_PIN != value))
				{
					this.OnMedicaid_PINChanging(value);
					this.SendPropertyChanging();
					this._Medicaid_PIN = value;
					this.SendPropertyChanged("Medicaid_PIN");
					this.OnMedicaid_PINChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Champus_PIN", DbType="VarChar(20)")]
		public string Champus_PIN
		{
			get
			{
				return this._Champus_PIN;
			}
			set
			{
				if ((this._Champus_PIN != value))
				{
					this.OnChampus_PINChanging(value);
					this.SendPropertyChanging();
					this._Champus_PIN = value;
					this.SendPropertyChanged("Champus_PIN");
					this.OnChampus_PINChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Blue_Cross_Shield_PIN", DbType="VarChar(20)")]
		public string Blue_Cross_Shield_PIN
		{
			get
			{
				return this._Blue_Cross_Shield_PIN;
			}
			set
			{
				if ((this._Blue_Cross_Shield_PIN != value))
				{
					this.OnBlue_Cross_Shield_PINChanging(value);
					this.SendPropertyChanging();
					this._Blue_Cross_Shield_PIN = value;
					this.SendPropertyChanged("Blue_Cross_Shield_PIN");
					this.OnBlue_Cross_Shield_PINChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Commercial_PIN", DbType="VarChar(20)")]
		public string Commercial_PIN
		{
			get
			{
				return this._Commercial_PIN;
			}
			set
			{
				if ((this._Commercial_PIN != value))
				{
					this.OnCommercial_PINChanging(value);
					this.SendPropertyChanging();
					this._Commercial_PIN = value;
					this.SendPropertyChanged("Commercial_PIN");
					this.OnCommercial_PINChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Group_PIN", DbType="VarChar(20)")]
		public string Group_PIN
		{
			get
			{
				return this._Group_PIN;
			}
			set
			{
				if ((this._Group_PIN != value))
				{
					this.OnGroup_PINChanging(value);
					this.SendPropertyChanging();
					this._Group_PIN = value;
					this.SendPropertyChanged("Group_PIN");
					this.OnGroup_PINChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_HMO_PIN", DbType="VarChar(20)")]
		public string HMO_PIN
		{
			get
			{
				return this._HMO_PIN;
			}
			set
			{
				if ((this._HMO_PIN != value))
				{
					this.OnHMO_PINChanging(value);
					this.SendPropertyChanging();
					this._HMO_PIN = value;
					this.SendPropertyChanged("HMO_PIN");
					this.OnHMO_PINChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PPO_PIN", DbType="VarChar(20)")]
		public string PPO_PIN
		{
			get
			{
				return this._PPO_PIN;
			}
			set
			{
				if ((this._PPO_PIN != value))
				{
					this.OnPPO_PINChanging(value);
					this.SendPropertyChanging();
					this._PPO_PIN = value;
					this.SendPropertyChanged("PPO_PIN");
					this.OnPPO_PINChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Medicare_Group_ID", DbType="VarChar(20)")]
		public string Medicare_Group_ID
		{
			get
			{
				return this._Medicare_Group_ID;
			}
			set
			{
				if ((this._Medicare_Group_ID != value))
				{
					this.OnMedicare_Group_IDChanging(value);
					this.SendPropertyChanging();
					this._Medicare_Group_ID = value;
					this.SendPropertyChanged("Medicare_Group_ID");
					this.OnMedicare_Group_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Medicaid_Group_ID", DbType="VarChar(20)")]
		public string Medicaid_Group_ID
		{
			get
			{
				return this._Medicaid_Group_ID;
			}
			set
			{
				if ((this._Medicaid_Group_ID != value))
				{
					this.OnMedicaid_Group_IDChanging(value);
					this.SendPropertyChanging();
					this._Medicaid_Group_ID = value;
					this.SendPropertyChanged("Medicaid_Group_ID");
					this.OnMedicaid_Group_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_BC_BS_Group_ID", DbType="VarChar(20)")]
		public string BC_BS_Group_ID
		{
			get
			{
				return this._BC_BS_Group_ID;
			}
			set
			{
				if ((this._BC_BS_Group_ID != value))
				{
					this.OnBC_BS_Group_IDChanging(value);
					this.SendPropertyChanging();
					this._BC_BS_Group_ID = value;
					this.SendPropertyChanged("BC_BS_Group_ID");
					this.OnBC_BS_Group_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Other_Group_ID", DbType="VarChar(20)")]
		public string Other_Group_ID
		{
			get
			{
				return this._Other_Group_ID;
			}
			set
			{
				if ((this._Other_Group_ID != value))
				{
					this.OnOther_Group_IDChanging(value);
					this.SendPropertyChanging();
					this._Other_Group_ID = value;
					this.SendPropertyChanged("Other_Group_ID");
					this.OnOther_Group_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EMC_ID", DbType="VarChar(5)")]
		public string EMC_ID
		{
			get
			{
				return this._EMC_ID;
			}
			set
			{
				if ((this._EMC_ID != value))
				{
					this.OnEMC_IDChanging(value);
					this.SendPropertyChanging();
					this._EMC_ID = value;
					this.SendPropertyChanged("EMC_ID");
					this.OnEMC_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Medicare_Particp_Provider", DbType="Bit")]
		public System.Nullable<bool> Medicare_Particp_Provider
		{
			get
			{
				return this._Medicare_Particp_Provider;
			}
			set
			{
				if ((this._Medicare_Particp_Provider != value))
				{
					this.OnMedicare_Particp_ProviderChanging(value);
					this.SendPropertyChanging();
					this._Medicare_Particp_Provider = value;
					this.SendPropertyChanged("Medicare_Particp_Provider");
					this.OnMedicare_Particp_ProviderChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_UPIN", DbType="VarChar(20)")]
		public string UPIN
		{
			get
			{
				return this._UPIN;
			}
			set
			{
				if ((this._UPIN != value))
				{
					this.OnUPINChanging(value);
					this.SendPropertyChanging();
					this._UPIN = value;
					this.SendPropertyChanged("UPIN");
					this.OnUPINChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Extra_1", DbType="VarChar(10)")]
		public string Extra_1
		{
			get
			{
				return this._Extra_1;
			}
			set
			{
				if ((this._Extra_1 != value))
				{
					this.OnExtra_1Changing(value);
					this.SendPropertyChanging();
					this._Extra_1 = value;
					this.SendPropertyChanged("Extra_1");
					this.OnExtra_1Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Extra_2", DbType="VarChar(10)")]
		public string Extra_2
		{
			get
			{
				return this._Extra_2;
			}
			set
			{
				if ((this._Extra_2 != value))
				{
					this.OnExtra_2Changing(value);
					this.SendPropertyChanging();
					this._Extra_2 = value;
					this.SendPropertyChanged("Extra_2");
					this.OnExtra_2Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Specialty", DbType="VarChar(20)")]
		public string Specialty
		{
			get
			{
				return this._Specialty;
			}
			set
			{
				if ((this._Specialty != value))
				{
					this.OnSpecialtyChanging(value);
					this.SendPropertyChanging();
					this._Specialty = value;
					this.SendPropertyChanged("Specialty");
					this.OnSpecialtyChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Security_Level", DbType="Int")]
		public System.Nullable<int> Security_Level
		{
			get
			{
				return this._Security_Level;
			}
			set
			{
				if ((this._Security_Level != value))
				{
					this.OnSecurity_LevelChanging(value);
					this.SendPropertyChanging();
					this._Security_Level = value;
					this.SendPropertyChanged("Security_Level");
					this.OnSecurity_LevelChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SB_Number", DbType="VarChar(2)")]
		public string SB_Number
		{
			get
			{
				return this._SB_Number;
			}
			set
			{
				if ((this._SB_Number != value))
				{
					this.OnSB_NumberChanging(value);
					this.SendPropertyChanging();
					this._SB_Number = value;
					this.SendPropertyChanged("SB_Number");
					this.OnSB_NumberChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SB_Report_File", DbType="VarChar(10)")]
		public string SB_Report_File
		{
			get
			{
				return this._SB_Report_File;
			}
			set
			{
				if ((this._SB_Report_File != value))
				{
					this.OnSB_Report_FileChanging(value);
					this.SendPropertyChanging();
					this._SB_Report_File = value;
					this.SendPropertyChanged("SB_Report_File");
					this.OnSB_Report_FileChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SOF_Date", DbType="Date")]
		public System.Nullable<System.DateTime> SOF_Date
		{
			get
			{
				return this._SOF_Date;
			}
			set
			{
				if ((this._SOF_Date != value))
				{
					this.OnSOF_DateChanging(value);
					this.SendPropertyChanging();
					this._SOF_Date = value;
					this.SendPropertyChanged("SOF_Date");
					this.OnSOF_DateChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_User_Code", DbType="VarChar(10)")]
		public string User_Code
		{
			get
			{
				return this._User_Code;
			}
			set
			{
				if ((this._User_Code != value))
				{
					this.OnUser_CodeChanging(value);
					this.SendPropertyChanging();
					this._User_Code = value;
					this.SendPropertyChanged("User_Code");
					this.OnUser_CodeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Date_Created", DbType="Date")]
		public System.Nullable<System.DateTime> Date_Created
		{
			get
			{
				return this._Date_Created;
			}
			set
			{
				if ((this._Date_Created != value))
				{
					this.OnDate_CreatedChanging(value);
					this.SendPropertyChanging();
					this._Date_Created = value;
					this.SendPropertyChanged("Date_Created");
					this.OnDate_CreatedChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_TAT_Number", DbType="VarChar(11)")]
		public string TAT_Number
		{
			get
			{
				return this._TAT_Number;
			}
			set
			{
				if ((this._TAT_Number != value))
				{
					this.OnTAT_NumberChanging(value);
					this.SendPropertyChanging();
					this._TAT_Number = value;
					this.SendPropertyChanged("TAT_Number");
					this.OnTAT_NumberChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CLIA_Number", DbType="VarChar(10)")]
		public string CLIA_Number
		{
			get
			{
				return this._CLIA_Number;
			}
			set
			{
				if ((this._CLIA_Number != value))
				{
					this.OnCLIA_NumberChanging(value);
					this.SendPropertyChanging();
					this._CLIA_Number = value;
					this.SendPropertyChanged("CLIA_Number");
					this.OnCLIA_NumberChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_National_Provider_Identifier", DbType="VarChar(15)")]
		public string National_Provider_Identifier
		{
			get
			{
				return this._National_Provider_Identifier;
			}
			set
			{
				if ((this._National_Provider_Identifier != value))
				{
					this.OnNational_Provider_IdentifierChanging(value);
					this.SendPropertyChanging();
					this._National_Provider_Identifier = value;
					this.SendPropertyChanged("National_Provider_Identifier");
					this.OnNational_Provider_IdentifierChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_DEA_Registration", DbType="VarChar(20)")]
		public string DEA_Registration
		{
			get
			{
				return this._DEA_Registration;
			}
			set
			{
				if ((this._DEA_Registration != value))
				{
					this.OnDEA_RegistrationChanging(value);
					this.SendPropertyChanging();
					this._DEA_Registration = value;
					this.SendPropertyChanged("DEA_Registration");
					this.OnDEA_RegistrationChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EMail", DbType="VarChar(35)")]
		public string EMail
		{
			get
			{
				return this._EMail;
			}
			set
			{
				if ((this._EMail != value))
				{
					this.OnEMailChanging(value);
					this.SendPropertyChanging();
					this._EMail = value;
					this.SendPropertyChanged("EMail");
					this.OnEMailChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Office", DbType="VarChar(13)")]
		public string Office
		{
			get
			{
				return this._Office;
			}
			set
			{
				if ((this._Office != value))
				{
					this.OnOfficeChanging(value);
					this.SendPropertyChanging();
					this._Office = value;
					this.SendPropertyChanged("Office");
					this.OnOfficeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Cell", DbType="VarChar(13)")]
		public string Cell
		{
			get
			{
				return this._Cell;
			}
			set
			{
				if ((this._Cell != value))
				{
					this.OnCellChanging(value);
					this.SendPropertyChanging();
					this._Cell = value;
					this.SendPropertyChanged("Cell");
					this.OnCellChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Date_Modified", DbType="DateTime2")]
		public System.Nullable<System.DateTime> Date_Modified
		{
			get
			{
				return this._Date_Modified;
			}
			set
			{
				if ((this._Date_Modified != value))
				{
					this.OnDate_ModifiedChanging(value);
					this.SendPropertyChanging();
					this._Date_Modified = value;
					this.SendPropertyChanged("Date_Modified");
					this.OnDate_ModifiedChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Inactive", DbType="Bit")]
		public System.Nullable<bool> Inactive
		{
			get
			{
				return this._Inactive;
			}
			set
			{
				if ((this._Inactive != value))
				{
					this.OnInactiveChanging(value);
					this.SendPropertyChanging();
					this._Inactive = value;
					this.SendPropertyChanged("Inactive");
					this.OnInactiveChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EntityType", DbType="Int")]
		public System.Nullable<int> EntityType
		{
			get
			{
				return this._EntityType;
			}
			set
			{
				if ((this._EntityType != value))
				{
					this.OnEntityTypeChanging(value);
					this.SendPropertyChanging();
					this._EntityType = value;
					this.SendPropertyChanged("EntityType");
					this.OnEntityTypeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Hospice_Employee", DbType="Bit")]
		public System.Nullable<bool> Hospice_Employee
		{
			get
			{
				return this._Hospice_Employee;
			}
			set
			{
				if ((this._Hospice_Employee != value))
				{
					this.OnHospice_EmployeeChanging(value);
					this.SendPropertyChanging();
					this._Hospice_Employee = value;
					this.SendPropertyChanged("Hospice_Employee");
					this.OnHospice_EmployeeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Payee_Number", DbType="VarChar(15)")]
		public string Payee_Number
		{
			get
			{
				return this._Payee_Number;
			}
			set
			{
				if ((this._Payee_Number != value))
				{
					this.OnPayee_NumberChanging(value);
					this.SendPropertyChanging();
					this._Payee_Number = value;
					this.SendPropertyChanged("Payee_Number");
					this.OnPayee_NumberChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Taxonomy_Code", DbType="VarChar(10)")]
		public string Taxonomy_Code
		{
			get
			{
				return this._Taxonomy_Code;
			}
			set
			{
				if ((this._Taxonomy_Code != value))
				{
					this.OnTaxonomy_CodeChanging(value);
					this.SendPropertyChanging();
					this._Taxonomy_Code = value;
					this.SendPropertyChanged("Taxonomy_Code");
					this.OnTaxonomy_CodeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Class", DbType="VarChar(5)")]
		public string Class
		{
			get
			{
				return this._Class;
			}
			set
			{
				if ((this._Class != value))
				{
					this.OnClassChanging(value);
					this.SendPropertyChanging();
					this._Class = value;
					this.SendPropertyChanged("Class");
					this.OnClassChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Mammography_Cert_Num", DbType="VarChar(10)")]
		public string Mammography_Cert_Num
		{
			get
			{
				return this._Mammography_Cert_Num;
			}
			set
			{
				if ((this._Mammography_Cert_Num != value))
				{
					this.OnMammography_Cert_NumChanging(value);
					this.SendPropertyChanging();
					this._Mammography_Cert_Num = value;
					this.SendPropertyChanged("Mammography_Cert_Num");
					this.OnMammography_Cert_NumChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Care_Plan_Oversight_Number", DbType="VarChar(10)")]
		public string Care_Plan_Oversight_Number
		{
			get
			{
				return this._Care_Plan_Oversight_Number;
			}
			set
			{
				if ((this._Care_Plan_Oversight_Number != value))
				{
					this.OnCare_Plan_Oversight_NumberChanging(value);
					this.SendPropertyChanging();
					this._Care_Plan_Oversight_Number = value;
					this.SendPropertyChanged("Care_Plan_Oversight_Number");
					this.OnCare_Plan_Oversight_NumberChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Process_Eligibility", DbType="Bit")]
		public System.Nullable<bool> Process_Eligibility
		{
			get
			{
				return this._Process_Eligibility;
			}
			set
			{
				if ((this._Process_Eligibility != value))
				{
					this.OnProcess_EligibilityChanging(value);
					this.SendPropertyChanging();
					this._Process_Eligibility = value;
					this.SendPropertyChanged("Process_Eligibility");
					this.OnProcess_EligibilityChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_MigrationDate", DbType="DateTime")]
		public System.Nullable<System.DateTime> MigrationDate
		{
			get
			{
				return this._MigrationDate;
			}
			set
			{
				if ((this._MigrationDate != value))
				{
					this.OnMigrationDateChanging(value);
					this.SendPropertyChanging();
					this._MigrationDate = value;
					this.SendPropertyChanged("MigrationDate");
					this.OnMigrationDateChanged();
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
		
		#region Extensibility Method Definitions
		
		partial void OnCreated();
		
		
		partial void OnMedisoftPhyIDChanging(decimal value);
		
		
		partial void OnMedisoftPhyIDChanged();
		
		
		partial void OnClientIDChanging(System.Nullable<decimal> value);
		
		
		partial void OnClientIDChanged();
		
		
		partial void OnCodeChanging(string value);
		
		
		partial void OnCodeChanged();
		
		
		partial void OnLast_NameChanging(string value);
		
		
		partial void OnLast_NameChanged();
		
		
		partial void OnFirst_NameChanging(string value);
		
		
		partial void OnFirst_NameChanged();
		
		
		partial void OnMiddle_InitialChanging(string value);
		
		
		partial void OnMiddle_InitialChanged();
		
		
		partial void OnCredentialsChanging(string value);
		
		
		partial void OnCredentialsChanged();
		
		
		partial void OnStreet_1Changing(string value);
		
		
		partial void OnStreet_1Changed();
		
		
		partial void OnStreet_2Changing(string value);
		
		
		partial void OnStreet_2Changed();
		
		
		partial void OnCityChanging(string value);
		
		
		partial void OnCityChanged();
		
		
		partial void OnStateChanging(string value);
		
		
		partial void OnStateChanged();
		
		
		partial void OnZip_CodeChanging(string value);
		
		
		partial void OnZip_CodeChanged();
		
		
		partial void OnPhoneChanging(string value);
		
		
		partial void OnPhoneChanged();
		
		
		partial void OnFaxChanging(string value);
		
		
		partial void OnFaxChanged();
		
		
		partial void OnSSN_or_Fed_Tax_IDChanging(string value);
		
		
		partial void OnSSN_or_Fed_Tax_IDChanged();
		
		
		partial void OnFederal_Tax_ID_IndicatorChanging(System.Nullable<bool> value);
		
		
		partial void OnFederal_Tax_ID_IndicatorChanged();
		
		
		partial void OnLicense_NumberChanging(string value);
		
		
		partial void OnLicense_NumberChanged();
		
		
		partial void OnSignature_on_FileChanging(System.Nullable<bool> value);
		
		
		partial void OnSignature_on_FileChanged();
		
		
		partial void OnMedicare_PINChanging(string value);
		
		
		partial void OnMedicare_PINChanged();
		
		
		partial void OnMedicaid_PINChanging(string value);
		
		
		partial void OnMedicaid_PINChanged();
		
		
		partial void OnChampus_PINChanging(string value);
		
		
		partial void OnChampus_PINChanged();
		
		
		partial void OnBlue_Cross_Shield_PINChanging(string value);
		
		
		partial void OnBlue_Cross_Shield_PINChanged();
		
		
		partial void OnCommercial_PINChanging(string value);
		
		
		partial void OnCommercial_PINChanged();
		
		
		partial void OnGroup_PINChanging(string value);
		
		
		partial void OnGroup_PINChanged();
		
		
		partial void OnHMO_PINChanging(string value);
		
		
		partial void OnHMO_PINChanged();
		
		
		partial void OnPPO_PINChanging(string value);
		
		
		partial void OnPPO_PINChanged();
		
		
		partial void OnMedicare_Group_IDChanging(string value);
		
		
		partial void OnMedicare_Group_IDChanged();
		
		
		partial void OnMedicaid_Group_IDChanging(string value);
		
		
		partial void OnMedicaid_Group_IDChanged();
		
		
		partial void OnBC_BS_Group_IDChanging(string value);
		
		
		partial void OnBC_BS_Group_IDChanged();
		
		
		partial void OnOther_Group_IDChanging(string value);
		
		
		partial void OnOther_Group_IDChanged();
		
		
		partial void OnEMC_IDChanging(string value);
		
		
		partial void OnEMC_IDChanged();
		
		
		partial void OnMedicare_Particp_ProviderChanging(System.Nullable<bool> value);
		
		
		partial void OnMedicare_Particp_ProviderChanged();
		
		
		partial void OnUPINChanging(string value);
		
		
		partial void OnUPINChanged();
		
		
		partial void OnExtra_1Changing(string value);
		
		
		partial void OnExtra_1Changed();
		
		
		partial void OnExtra_2Changing(string value);
		
		
		partial void OnExtra_2Changed();
		
		
		partial void OnSpecialtyChanging(string value);
		
		
		partial void OnSpecialtyChanged();
		
		
		partial void OnSecurity_LevelChanging(System.Nullable<int> value);
		
		
		partial void OnSecurity_LevelChanged();
		
		
		partial void OnSB_NumberChanging(string value);
		
		
		partial void OnSB_NumberChanged();
		
		
		partial void OnSB_Report_FileChanging(string value);
		
		
		partial void OnSB_Report_FileChanged();
		
		
		partial void OnSOF_DateChanging(System.Nullable<System.DateTime> value);
		
		
		partial void OnSOF_DateChanged();
		
		
		partial void OnUser_CodeChanging(string value);
		
		
		partial void OnUser_CodeChanged();
		
		
		partial void OnDate_CreatedChanging(System.Nullable<System.DateTime> value);
		
		
		partial void OnDate_CreatedChanged();
		
		
		partial void OnTAT_NumberChanging(string value);
		
		
		partial void OnTAT_NumberChanged();
		
		
		partial void OnCLIA_NumberChanging(string value);
		
		
		partial void OnCLIA_NumberChanged();
		
		
		partial void OnNational_Provider_IdentifierChanging(string value);
		
		
		partial void OnNational_Provider_IdentifierChanged();
		
		
		partial void OnDEA_RegistrationChanging(string value);
		
		
		partial void OnDEA_RegistrationChanged();
		
		
		partial void OnEMailChanging(string value);
		
		
		partial void OnEMailChanged();
		
		
		partial void OnOfficeChanging(string value);
		
		
		partial void OnOfficeChanged();
		
		
		partial void OnCellChanging(string value);
		
		
		partial void OnCellChanged();
		
		
		partial void OnDate_ModifiedChanging(System.Nullable<System.DateTime> value);
		
		
		partial void OnDate_ModifiedChanged();
		
		
		partial void OnInactiveChanging(System.Nullable<bool> value);
		
		
		partial void OnInactiveChanged();
		
		
		partial void OnEntityTypeChanging(System.Nullable<int> value);
		
		
		partial void OnEntityTypeChanged();
		
		
		partial void OnHospice_EmployeeChanging(System.Nullable<bool> value);
		
		
		partial void OnHospice_EmployeeChanged();
		
		
		partial void OnPayee_NumberChanging(string value);
		
		
		partial void OnPayee_NumberChanged();
		
		
		partial void OnTaxonomy_CodeChanging(string value);
		
		
		partial void OnTaxonomy_CodeChanged();
		
		
		partial void OnClassChanging(string value);
		
		
		partial void OnClassChanged();
		
		
		partial void OnMammography_Cert_NumChanging(string value);
		
		
		partial void OnMammography_Cert_NumChanged();
		
		
		partial void OnCare_Plan_Oversight_NumberChanging(string value);
		
		
		partial void OnCare_Plan_Oversight_NumberChanged();
		
		
		partial void OnProcess_EligibilityChanging(System.Nullable<bool> value);
		
		
		partial void OnProcess_EligibilityChanged();
		
		
		partial void OnMigrationDateChanging(System.Nullable<System.DateTime> value);
		
		
		partial void OnMigrationDateChanged();
		#endregion
	}
	
}
#pragma warning restore 1591
