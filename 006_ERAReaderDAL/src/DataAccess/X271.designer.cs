#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_271")]
	public partial class tbl_271 : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_ID;
		
		private string _VC_Name;
		
		private System.Nullable<decimal> _N_Client_IDF;
		
		private System.Nullable<System.DateTime> _SDT_CreatedBy_Date;
		
		private string _VC_UID;
		
		private string _VC_270;
		
		private System.Nullable<decimal> _N_Patient_IDF;
		
		private string _VC_Chart_Number;
		
		private System.Nullable<System.DateTime> _EligibleDate;
		
		private string _VC_InsuranceName;
		
    #region Extensibility Method Definitions
    partial void OnCreated();
    partial void N_IDChanging(decimal value);
    partial void N_IDChanged();
    partial void VC_NameChanging(string value);
    partial void VC_NameChanged();
    partial void N_Client_IDFChanging(System.Nullable<decimal> value);
    partial void N_Client_IDFChanged();
    partial void SDT_CreatedBy_DateChanging(System.Nullable<System.DateTime> value);
    partial void SDT_CreatedBy_DateChanged();
    partial void VC_UIDChanging(string value);
    partial void VC_UIDChanged();
    partial void VC_270Changing(string value);
    partial void VC_270Changed();
    partial void N_Patient_IDFChanging(System.Nullable<decimal> value);
    partial void N_Patient_IDFChanged();
    partial void VC_Chart_NumberChanging(string value);
    partial void VC_Chart_NumberChanged();
    partial void EligibleDateChanging(System.Nullable<System.DateTime> value);
    partial void EligibleDateChanged();
    partial void VC_InsuranceNameChanging(string value);
    partial void VC_InsuranceNameChanged();
    #endregion

		public tbl_271()
		{
			OnCreated();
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
					this.N_IDChanging(value);
					this.SendPropertyChanging();
					this._N_ID = value;
					this.SendPropertyChanged("N_ID");
					this.N_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Name", DbType="Text", UpdateCheck=UpdateCheck.Never)]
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
					this.VC_NameChanging(value);
					this.SendPropertyChanging();
					this._VC_Name = value;
					this.SendPropertyChanged("VC_Name");
					this.VC_NameChanged();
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
					this.N_Client_IDFChanging(value);
					this.SendPropertyChanging();
					this._N_Client_IDF = value;
					this.SendPropertyChanged("N_Client_IDF");
					this.N_Client_IDFChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_CreatedBy_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_CreatedBy_Date
		{
			get
			{
				return this._SDT_CreatedBy_Date;
			}
			set
			{
				if ((this._SDT_CreatedBy_Date != value))
				{
					this.SDT_CreatedBy_DateChanging(value);
					this.SendPropertyChanging();
					this._SDT_CreatedBy_Date = value;
					this.SendPropertyChanged("SDT_CreatedBy_Date");
					this.SDT_CreatedBy_DateChanged();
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
					this.VC_UIDChanging(value);
					this.SendPropertyChanging();
					this._VC_UID = value;
					this.SendPropertyChanged("VC_UID");
					this.VC_UIDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_270", DbType="Text", UpdateCheck=UpdateCheck.Never)]
		public string VC_270
		{
			get
			{
				return this._VC_270;
			}
			set
			{
				if ((this._VC_270 != value))
				{
					this.VC_270Changing(value);
					this.SendPropertyChanging();
					this._VC_270 = value;
					this.SendPropertyChanged("VC_270");
					this.VC_270Changed();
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
					this.N_Patient_IDFChanging(value);
					this.SendPropertyChanging();
					this._N_Patient_IDF = value;
					this.SendPropertyChanged("N_Patient_IDF");
					this.N_Patient_IDFChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Chart_Number", DbType="VarChar(50)")]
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
					this.VC_Chart_NumberChanging(value);
					this.SendPropertyChanging();
					this._VC_Chart_Number = value;
					this.SendPropertyChanged("VC_Chart_Number");
					this.VC_Chart_NumberChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EligibleDate", DbType="DateTime")]
		public System.Nullable<System.DateTime> EligibleDate
		{
			get
			{
				return this._EligibleDate;
			}
			set
			{
				if ((this._EligibleDate != value))
				{
					this.EligibleDateChanging(value);
					this.SendPropertyChanging();
					this._EligibleDate = value;
					this.SendPropertyChanged("EligibleDate");
					this.EligibleDateChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_InsuranceName")]
		public string VC_InsuranceName
		{
			get
			{
				return this._VC_InsuranceName;
			}
			set
			{
				if ((this._VC_InsuranceName != value))
				{
					this.VC_InsuranceNameChanging(value);
					this.SendPropertyChanging();
					this._VC_InsuranceName = value;
					this.SendPropertyChanged("VC_InsuranceName");
					this.VC_InsuranceNameChanged();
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

    [global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_271_Dependent_AAA")]
	public partial class tbl_271_Dependent_AAA
	{
		
		private string _AAA_01;
		
		private string _AAA_02;
		
		private string _AAA_03;
		
		private string _AAA_04;
		
		private string _VC_User_ID;
		
    #region Extensibility Method Definitions
    partial void OnCreated();
    partial void AAA_01Changing(string value);
    partial void AAA_01Changed();
    partial void AAA_02Changing(string value);
    partial void AAA_02Changed();
    partial void AAA_03Changing(string value);
    partial void AAA_03Changed();
    partial void AAA_04Changing(string value);
    partial void AAA_04Changed();
    partial void VC_User_IDChanging(string value);
    partial void VC_User_IDChanged();
    #endregion
		public tbl_271_Dependent_AAA()
		{
			OnCreated();
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AAA_01", DbType="VarChar(50)")]
		public string AAA_01
		{
			get
			{
				return this._AAA_01;
			}
			set
			{
				if ((this._AAA_01 != value))
				{
					this.AAA_01Changing(value);
					this._AAA_01 = value;
					this.AAA_01Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AAA_02", DbType="VarChar(50)")]
		public string AAA_02
		{
			get
			{
				return this._AAA_02;
			}
			set
			{
				if ((this._AAA_02 != value))
				{
					this.AAA_02Changing(value);
					this._AAA_02 = value;
					this.AAA_02Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AAA_03", DbType="VarChar(50)")]
		public string AAA_03
		{
			get
			{
				return this._AAA_03;
			}
			set
			{
				if ((this._AAA_03 != value))
				{
					this.AAA_03Changing(value);
					this._AAA_03 = value;
					this.AAA_03Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AAA_04", DbType="VarChar(50)")]
		public string AAA_04
		{
			get
			{
				return this._AAA_04;
			}
			set
			{
				if ((this._AAA_04 != value))
				{
					this.AAA_04Changing(value);
					this._AAA_04 = value;
					this.AAA_04Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_ID", DbType="VarChar(50)")]
		public string VC_User_ID
		{
			get
			{
				return this._VC_User_ID;
			}
			set
			{
				if ((this._VC_User_ID != value))
				{
					this.VC_User_IDChanging(value);
					this._VC_User_ID = value;
					this.VC_User_IDChanged();
				}
			}
		}

    }
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_271_Dependent_DMG")]
	public partial class tbl_271_Dependent_DMG
	{
		
		private string _DMG_01;
		
		private string _DMG_02;
		
		private string _DMG_03;
		
		private string _VC_User_ID;
		
    #region Extensibility Method Definitions
    partial void OnCreated();
    partial void DMG_01Changing(string value);
    partial void DMG_01Changed();
    partial void DMG_02Changing(string value);
    partial void DMG_02Changed();
    partial void DMG_03Changing(string value);
    partial void DMG_03Changed();
    partial void VC_User_IDChanging(string value);
    partial void VC_User_IDChanged();
    #endregion
		public tbl_271_Dependent_DMG()
		{
			OnCreated();
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_DMG_01", DbType="VarChar(50)")]
		public string DMG_01
		{
			get
			{
				return this._DMG_01;
			}
			set
			{
				if ((this._DMG_01 != value))
				{
					this.DMG_01Changing(value);
					this._DMG_01 = value;
					this.DMG_01Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_DMG_02", DbType="VarChar(50)")]
		public string DMG_02
		{
			get
			{
				return this._DMG_02;
			}
			set
			{
				if ((this._DMG_02 != value))
				{
					this.DMG_02Changing(value);
					this._DMG_02 = value;
					this.DMG_02Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_DMG_03", DbType="VarChar(50)")]
		public string DMG_03
		{
			get
			{
				return this._DMG_03;
			}
			set
			{
				if ((this._DMG_03 != value))
				{
					this.DMG_03Changing(value);
					this._DMG_03 = value;
					this.DMG_03Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_ID", DbType="VarChar(50)")]
		public string VC_User_ID
		{
			get
			{
				return this._VC_User_ID;
			}
			set
			{
				if ((this._VC_User_ID != value))
				{
					this.VC_User_IDChanging(value);
					this._VC_User_ID = value;
					this.VC_User_IDChanged();
				}
			}
		}

    }
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_271_Dependent_DTP")]
	public partial class tbl_271_Dependent_DTP
	{
		
		private string _DTP_01;
		
		private string _DTP_02;
		
		private string _DTP_03;
		
		private string _VC_User_ID;
		
    #region Extensibility Method Definitions
    partial void OnCreated();
    partial void DTP_01Changing(string value);
    partial void DTP_01Changed();
    partial void DTP_02Changing(string value);
    partial void DTP_02Changed();
    partial void DTP_03Changing(string value);
    partial void DTP_03Changed();
    partial void VC_User_IDChanging(string value);
    partial void VC_User_IDChanged();
    #endregion
		public tbl_271_Dependent_DTP()
		{
			OnCreated();
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_DTP_01", DbType="VarChar(50)")]
		public string DTP_01
		{
			get
			{
				return this._DTP_01;
			}
			set
			{
				if ((this._DTP_01 != value))
				{
					this.DTP_01Changing(value);
					this._DTP_01 = value;
					this.DTP_01Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_DTP_02", DbType="VarChar(50)")]
		public string DTP_02
		{
			get
			{
				return this._DTP_02;
			}
			set
			{
				if ((this._DTP_02 != value))
				{
					this.DTP_02Changing(value);
					this._DTP_02 = value;
					this.DTP_02Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_DTP_03", DbType="VarChar(50)")]
		public string DTP_03
		{
			get
			{
				return this._DTP_03;
			}
			set
			{
				if ((this._DTP_03 != value))
				{
					this.DTP_03Changing(value);
					this._DTP_03 = value;
					this.DTP_03Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_ID", DbType="VarChar(50)")]
		public string VC_User_ID
		{
			get
			{
				return this._VC_User_ID;
			}
			set
			{
				if ((this._VC_User_ID != value))
				{
					this.VC_User_IDChanging(value);
					this._VC_User_ID = value;
					this.VC_User_IDChanged();
				}
			}
		}
    }
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_271_Dependent_INS")]
	public partial class tbl_271_Dependent_IN
	{
		
		private string _INS_01;
		
		private string _INS_02;
		
		private string _INS_03;
		
		private string _INS_04;
		
		private string _INS_05;
		
		private string _INS_06;
		
		private string _INS_07;
		
		private string _INS_08;
		
		private string _INS_09;

		private string _INS_10;
		
		private string _INS_11;
		
		private string _INS_12;
		
		private string _INS_13;
		
		private string _INS_14;
		
		private string _INS_15;
		
		private string _INS_16;
		
		private string _INS_17;
		
		private string _VC_User_ID;
		
    #region Extensibility Method Definitions
    partial void OnCreated();
    partial void INS_01Changing(string value);
    partial void INS_01Changed();
    partial void INS_02Changing(string value);
    partial void INS_02Changed();
    partial void INS_03Changing(string value);
    partial void INS_03Changed();
    partial void INS_04Changing(string value);
    partial void INS_04Changed();
    partial void INS_05Changing(string value);
    partial void INS_05Changed();
    partial void INS_06Changing(string value);
    partial void INS_06Changed();
    partial void INS_07Changing(string value);
    partial void INS_07Changed();
    partial void INS_08Changing(string value);
    partial void INS_08Changed();
    partial void INS_09Changing(string value);
    partial void INS_09Changed();
    partial void INS_10Changing(string value);
    partial void INS_10Changed();
    partial void INS_11Changing(string value);
    partial void INS_11Changed();
    partial void INS_12Changing(string value);
    partial void INS_12Changed();
    partial void INS_13Changing(string value);
    partial void INS_13Changed();
    partial void INS_14Changing(string value);
    partial void INS_14Changed();
    partial void INS_15Changing(string value);
    partial void INS_15Changed();
    partial void INS_16Changing(string value);
    partial void INS_16Changed();
    partial void INS_17Changing(string value);
    partial void INS_17Changed();
    partial void VC_User_IDChanging(string value);
    partial void VC_User_IDChanged();
    #endregion
		public tbl_271_Dependent_IN()
		{
			OnCreated();
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_01", DbType="VarChar(50)")]
		public string INS_01
		{
			get
			{
				return this._INS_01;
			}
			set
			{
				if ((this._INS_01 != value))
				{
					this.INS_01Changing(value);
					this._INS_01 = value;
					this.INS_01Changed();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_02", DbType="VarChar(50)")]
		public string INS_02
		{
			get
			{
				return this._INS_02;
			}
			set
			{
				if ((this._INS_02 != value))
				{
					this.INS_02Changing(value);
					this._INS_02 = value;
					this.INS_02Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_03", DbType="VarChar(50)")]
		public string INS_03
		{
			get
			{
				return this._INS_03;
			}
			set
			{
				if ((this._INS_03 != value))
				{
					this.INS_03Changing(value);
					this._INS_03 = value;
					this.INS_03Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_04", DbType="VarChar(50)")]
		public string INS_04
		{
			get
			{
				return this._INS_04;
			}
			set
			{
				if ((this._INS_04 != value))
				{
					this.INS_04Changing(value);
					this._INS_04 = value;
					this.INS_04Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_05", DbType="VarChar(50)")]
		public string INS_05
		{
			get
			{
				return this._INS_05;
			}
			set
			{
				if ((this._INS_05 != value))
				{
					this.INS_05Changing(value);
					this._INS_05 = value;
					this.INS_05Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_06", DbType="VarChar(50)")]
		public string INS_06
		{
			get
			{
				return this._INS_06;
			}
			set
			{
				if ((this._INS_06 != value))
				{
					this.INS_06Changing(value);
					this._INS_06 = value;
					this.INS_06Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_07", DbType="VarChar(50)")]
		public string INS_07
		{
			get
			{
				return this._INS_07;
			}
			set
			{
				if ((this._INS_07 != value))
				{
					this.INS_07Changing(value);
					this._INS_07 = value;
					this.INS_07Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_08", DbType="VarChar(50)")]
		public string INS_08
		{
			get
			{
				return this._INS_08;
			}
			set
			{
				if ((this._INS_08 != value))
				{
					this.INS_08Changing(value);
					this._INS_08 = value;
					this.INS_08Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_09", DbType="VarChar(50)")]
		public string INS_09
		{
			get
			{
				return this._INS_09;
			}
			set
			{
				if ((this._INS_09 != value))
				{
					this.INS_09Changing(value);
					this._INS_09 = value;
					this.INS_09Changed();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_10", DbType="VarChar(50)")]
		public string INS_10
		{
			get
			{
				return this._INS_10;
			}
			set
			{
				if ((this._INS_10 != value))
				{
					this.INS_10Changing(value);
					this._INS_10 = value;
					this.INS_10Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_11", DbType="VarChar(50)")]
		public string INS_11
		{
			get
			{
				return this._INS_11;
			}
			set
			{
				if ((this._INS_11 != value))
				{
					this.INS_11Changing(value);
					this._INS_11 = value;
					this.INS_11Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_12", DbType="VarChar(50)")]
		public string INS_12
		{
			get
			{
				return this._INS_12;
			}
			set
			{
				if ((this._INS_12 != value))
				{
					this.INS_12Changing(value);
					this._INS_12 = value;
					this.INS_12Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_13", DbType="VarChar(50)")]
		public string INS_13
		{
			get
			{
				return this._INS_13;
			}
			set
			{
				if ((this._INS_13 != value))
				{
					this.INS_13Changing(value);
					this._INS_13 = value;
					this.INS_13Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_14", DbType="VarChar(50)")]
		public string INS_14
		{
			get
			{
				return this._INS_14;
			}
			set
			{
				if ((this._INS_14 != value))
				{
					this.INS_14Changing(value);
					this._INS_14 = value;
					this.INS_14Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_15", DbType="VarChar(50)")]
		public string INS_15
		{
			get
			{
				return this._INS_15;
			}
			set
			{
				if ((this._INS_15 != value))
				{
					this.INS_15Changing(value);
					this._INS_15 = value;
					this.INS_15Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_16", DbType="VarChar(50)")]
		public string INS_16
		{
			get
			{
				return this._INS_16;
			}
			set
			{
				if ((this._INS_16 != value))
				{
					this.INS_16Changing(value);
					this._INS_16 = value;
					this.INS_16Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_17", DbType="VarChar(50)")]
		public string INS_17
		{
			get
			{
				return this._INS_17;
			}
			set
			{
				if ((this._INS_17 != value))
				{
					this.INS_17Changing(value);
					this._INS_17 = value;
					this.INS_17Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_ID", DbType="VarChar(50)")]
		public string VC_User_ID
		{
			get
			{
				return this._VC_User_ID;
			}
			set
			{
				if ((this._VC_User_ID != value))
				{
					this.VC_User_IDChanging(value);
					this._VC_User_ID = value;
					this.VC_User_IDChanged();
				}
			}
		}
    }
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_271_Dependent_N3")]
	public partial class tbl_271_Dependent_N3
	{
		
		private string _N3_01;
		
		private string _N3_02;
		
		private string _VC_User_ID;
		
    #region Extensibility Method Definitions
    partial void OnCreated();
    partial void N3_01Changing(string value);
    partial void N3_01Changed();
    partial void N3_02Changing(string value);
    partial void N3_02Changed();
    partial void VC_User_IDChanging(string value);
    partial void VC_User_IDChanged();
    #endregion
		public tbl_271_Dependent_N3()
		{
			OnCreated();
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N3_01", DbType="VarChar(50)")]
		public string N3_01
		{
			get
			{
				return this._N3_01;
			}
			set
			{
				if ((this._N3_01 != value))
				{
					this.N3_01Changing(value);
					this._N3_01 = value;
					this.N3_01Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N3_02", DbType="VarChar(50)")]
		public string N3_02
		{
			get
			{
				return this._N3_02;
			}
			set
			{
				if ((this._N3_02 != value))
				{
					this.N3_02Changing(value);
					this._N3_02 = value;
					this.N3_02Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_ID", DbType="VarChar(50)")]
		public string VC_User_ID
		{
			get
			{
				return this._VC_User_ID;
			}
			set
			{
				if ((this._VC_User_ID != value))
				{
					this.VC_User_IDChanging(value);
					this._VC_User_ID = value;
					this.VC_User_IDChanged();
				}
			}
		}
    }
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_271_Dependent_N4")]
	public partial class tbl_271_Dependent_N4
	{
		
		private string _N4_01;
		
		private string _N4_02;
		
		private string _N4_03;
		
		private string _N4_04;
		
		private string _VC_User_ID;
		
    #region Extensibility Method Definitions
    partial void OnCreated();
    partial void N4_01Changing(string value);
    partial void N4_01Changed();
    partial void N4_02Changing(string value);
    partial void N4_02Changed();
    partial void N4_03Changing(string value);
    partial void N4_03Changed();
    partial void N4_04Changing(string value);
    partial void N4_04Changed();
    partial void VC_User_IDChanging(string value);
    partial void VC_User_IDChanged();
    #endregion
		public tbl_271_Dependent_N4()
		{
			OnCreated();
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N4_01", DbType="VarChar(50)")]
		public string N4_01
		{
			get
			{
				return this._N4_01;
			}
			set
			{
				if ((this._N4_01 != value))
				{
					this.N4_01Changing(value);
					this._N4_01 = value;
					this.N4_01Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N4_02", DbType="VarChar(50)")]
		public string N4_02
		{
			get
			{
				return this._N4_02;
			}
			set
			{
				if ((this._N4_02 != value))
				{
					this.N4_02Changing(value);
					this._N4_02 = value;
					this.N4_02Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N4_03", DbType="VarChar(50)")]
		public string N4_03
		{
			get
			{
				return this._N4_03;
			}
			set
			{
				if ((this._N4_03 != value))
				{
					this.N4_03Changing(value);
					this._N4_03 = value;
					this.N4_03Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N4_04", DbType="VarChar(50)")]
		public string N4_04
		{
			get
			{
				return this._N4_04;
			}
			set
			{
				if ((this._N4_04 != value))
				{
					this.N4_04Changing(value);
					this._N4_04 = value;
					this.N4_04Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_ID", DbType="VarChar(50)")]
		public string VC_User_ID
		{
			get
			{
				return this._VC_User_ID;
			}
			set
			{
				if ((this._VC_User_ID != value))
				{
					this.VC_User_IDChanging(value);
					this._VC_User_ID = value;
					this.VC_User_IDChanged();
				}
			}
		}
    }
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_271_Dependent_NM1")]
	public partial class tbl_271_Dependent_NM1
	{
		
		private string _NM1_01;
		
		private string _NM1_02;
		
		private string _NM1_03;
		
		private string _NM1_04;
		
		private string _NM1_05;
		
		private string _NM1_06;
		
		private string _NM1_07;
		
		private string _NM1_08;

		private string _NM1_09;
		
		private string _VC_User_ID;
		
    #region Extensibility Method Definitions
    partial void OnCreated();
    partial void NM1_01Changing(string value);
    partial void NM1_01Changed();
    partial void NM1_02Changing(string value);
    partial void NM1_02Changed();
    partial void NM1_03Changing(string value);
    partial void NM1_03Changed();
    partial void NM1_04Changing(string value);
    partial void NM1_04Changed();
    partial void NM1_05Changing(string value);
    partial void NM1_05Changed();
    partial void NM1_06Changing(string value);
    partial void NM1_06Changed();
    partial void NM1_07Changing(string value);
    partial void NM1_07Changed();
    partial void NM1_08Changing(string value);
    partial void NM1_08Changed();
    partial void NM1_09Changing(string value);
    partial void NM1_09Changed();
    partial void VC_User_IDChanging(string value);
    partial void VC_User_IDChanged();
    #endregion
		public tbl_271_Dependent_NM1()
		{
			OnCreated();
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_01", DbType="VarChar(50)")]
		public string NM1_01
		{
			get
			{
				return this._NM1_01;
			}
			set
			{
				if ((this._NM1_01 != value))
				{
					this.NM1_01Changing(value);
					this._NM1_01 = value;
					this.NM1_01Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_02", DbType="VarChar(50)")]
		public string NM1_02
		{
			get
			{
				return this._NM1_02;
			}
			set
			{
				if ((this._NM1_02 != value))
				{
					this.NM1_02Changing(value);
					this._NM1_02 = value;
					this.NM1_02Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_03", DbType="VarChar(50)")]
		public string NM1_03
		{
			get
			{
				return this._NM1_03;
			}
			set
			{
				if ((this._NM1_03 != value))
				{
					this.NM1_03Changing(value);
					this._NM1_03 = value;
					this.NM1_03Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_04", DbType="VarChar(50)")]
		public string NM1_04
		{
			get
			{
				return this._NM1_04;
			}
			set
			{
				if ((this._NM1_04 != value))
				{
					this.NM1_04Changing(value);
					this._NM1_04 = value;
					this.NM1_04Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_05", DbType="VarChar(50)")]
		public string NM1_05
		{
			get
			{
				return this._NM1_05;
			}
			set
			{
				if ((this._NM1_05 != value))
				{
					this.NM1_05Changing(value);
					this._NM1_05 = value;
					this.NM1_05Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_06", DbType="VarChar(50)")]
		public string NM1_06
		{
			get
			{
				return this._NM1_06;
			}
			set
			{
				if ((this._NM1_06 != value))
				{
					this.NM1_06Changing(value);
					this._NM1_06 = value;
					this.NM1_06Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_07", DbType="VarChar(50)")]
		public string NM1_07
		{
			get
			{
				return this._NM1_07;
			}
			set
			{
				if ((this._NM1_07 != value))
				{
					this.NM1_07Changing(value);
					this._NM1_07 = value;
					this.NM1_07Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_08", DbType="VarChar(50)")]
		public string NM1_08
		{
			get
			{
				return this._NM1_08;
			}
			set
			{
				if ((this._NM1_08 != value))
				{
					this.NM1_08Changing(value);
					this._NM1_08 = value;
					this.NM1_08Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_09", DbType="VarChar(50)")]
		public string NM1_09
		{
			get
			{
				return this._NM1_09;
			}
			set
			{
				if ((this._NM1_09 != value))
				{
					this.NM1_09Changing(value);
					this._NM1_09 = value;
					this.NM1_09Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_ID", DbType="VarChar(50)")]
		public string VC_User_ID
		{
			get
			{
				return this._VC_User_ID;
			}
			set
			{
				if ((this._VC_User_ID != value))
				{
					this.VC_User_IDChanging(value);
					this._VC_User_ID = value;
					this.VC_User_IDChanged();
				}
			}
		}
    }
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_271_Dependent_PER")]
	public partial class tbl_271_Dependent_PER
	{
		
		private string _PER_01;
		
		private string _PER_02;

		private string _PER_03;
		
		private string _PER_04;
		
		private string _PER_05;
		
		private string _PER_06;
		
		private string _PER_07;
		
		private string _PER_08;
		
		private string _VC_User_ID;
		
    #region Extensibility Method Definitions
    partial void OnCreated();
    partial void PER_01Changing(string value);
    partial void PER_01Changed();
    partial void PER_02Changing(string value);
    partial void PER_02Changed();
    partial void PER_03Changing(string value);
    partial void PER_03Changed();
    partial void PER_04Changing(string value);
    partial void PER_04Changed();
    partial void PER_05Changing(string value);
    partial void PER_05Changed();
    partial void PER_06Changing(string value);
    partial void PER_06Changed();
    partial void PER_07Changing(string value);
    partial void PER_07Changed();
    partial void PER_08Changing(string value);
    partial void PER_08Changed();
    partial void VC_User_IDChanging(string value);
    partial void VC_User_IDChanged();
    #endregion
		public tbl_271_Dependent_PER()
		{
			OnCreated();
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PER_01", DbType="VarChar(50)")]
		public string PER_01
		{
			get
			{
				return this._PER_01;
			}
			set
			{
				if ((this._PER_01 != value))
				{
					this.PER_01Changing(value);
					this._PER_01 = value;
					this.PER_01Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PER_02", DbType="VarChar(50)")]
		public string PER_02
		{
			get
			{
				return this._PER_02;
			}
			set
			{
				if ((this._PER_02 != value))
				{
					this.PER_02Changing(value);
					this._PER_02 = value;
					this.PER_02Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PER_03", DbType="VarChar(50)")]
		public string PER_03
		{
			get
			{
				return this._PER_03;
			}
			set
			{
				if ((this._PER_03 != value))
				{
					this.PER_03Changing(value);
					this._PER_03 = value;
					this.PER_03Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PER_04", DbType="VarChar(50)")]
		public string PER_04
		{
			get
			{
				return this._PER_04;
			}
			set
			{
				if ((this._PER_04 != value))
				{
					this.PER_04Changing(value);
					this._PER_04 = value;
					this.PER_04Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PER_05", DbType="VarChar(50)")]
		public string PER_05
		{
			get
			{
				return this._PER_05;
			}
			set
			{
				if ((this._PER_05 != value))
				{
					this.PER_05Changing(value);
					this._PER_05 = value;
					this.PER_05Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PER_06", DbType="VarChar(50)")]
		public string PER_06
		{
			get
			{
				return this._PER_06;
			}
			set
			{
				if ((this._PER_06 != value))
				{
					this.PER_06Changing(value);
					this._PER_06 = value;
					this.PER_06Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PER_07", DbType="VarChar(50)")]
		public string PER_07
		{
			get
			{
				return this._PER_07;
			}
			set
			{
				if ((this._PER_07 != value))
				{
					this.PER_07Changing(value);
					this._PER_07 = value;
					this.PER_07Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PER_08", DbType="VarChar(50)")]
		public string PER_08
		{
			get
			{
				return this._PER_08;
			}
			set
			{
				if ((this._PER_08 != value))
				{
					this.PER_08Changing(value);
					this._PER_08 = value;
					this.PER_08Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_ID", DbType="VarChar(50)")]
		public string VC_User_ID
		{
			get
			{
				return this._VC_User_ID;
			}
			set
			{
				if ((this._VC_User_ID != value))
				{
					this.VC_User_IDChanging(value);
					this._VC_User_ID = value;
					this.VC_User_IDChanged();
				}
			}
		}
    }
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_271_Dependent_REF")]
	public partial class tbl_271_Dependent_REF
	{
		
		private string _REF_01;
		
		private string _REF_02;

		private string _REF_03;
		
		private string _VC_User_ID;
		
    #region Extensibility Method Definitions
    partial void OnCreated();
    partial void REF_01Changing(string value);
    partial void REF_01Changed();
    partial void REF_02Changing(string value);
    partial void REF_02Changed();
    partial void REF_03Changing(string value);
    partial void REF_03Changed();
    partial void VC_User_IDChanging(string value);
    partial void VC_User_IDChanged();
    #endregion
		public tbl_271_Dependent_REF()
		{
			OnCreated();
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_REF_01", DbType="VarChar(50)")]
		public string REF_01
		{
			get
			{
				return this._REF_01;
			}
			set
			{
				if ((this._REF_01 != value))
				{
					this.REF_01Changing(value);
					this._REF_01 = value;
					this.REF_01Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_REF_02", DbType="VarChar(50)")]
		public string REF_02
		{
			get
			{
				return this._REF_02;
			}
			set
			{
				if ((this._REF_02 != value))
				{
					this.REF_02Changing(value);
					this._REF_02 = value;
					this.REF_02Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_REF_03", DbType="VarChar(50)")]
		public string REF_03
		{
			get
			{
				return this._REF_03;
			}
			set
			{
				if ((this._REF_03 != value))
				{
					this.REF_03Changing(value);
					this._REF_03 = value;
					this.REF_03Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_ID", DbType="VarChar(50)")]
		public string VC_User_ID
		{
			get
			{
				return this._VC_User_ID;
			}
			set
			{
				if ((this._VC_User_ID != value))
				{
					this.VC_User_IDChanging(value);
					this._VC_User_ID = value;
					this.VC_User_IDChanged();
				}
			}
		}
    }
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_271_Dependent_TRN")]
	public partial class tbl_271_Dependent_TRN
	{
		
		private string _TRN_01;
		
		private string _TRN_02;
		
		private string _TRN_03;
		
		private string _TRN_04;
		
		private string _VC_User_ID;
		
    #region Extensibility Method Definitions
    partial void OnCreated();
    partial void TRN_01Changing(string value);
    partial void TRN_01Changed();
    partial void TRN_02Changing(string value);
    partial void TRN_02Changed();
    partial void TRN_03Changing(string value);
    partial void TRN_03Changed();
    partial void TRN_04Changing(string value);
    partial void TRN_04Changed();
    partial void VC_User_IDChanging(string value);
    partial void VC_User_IDChanged();
    #endregion
		public tbl_271_Dependent_TRN()
		{
			OnCreated();
		}
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_TRN_01", DbType="VarChar(50)")]
		public string TRN_01
		{
			get
			{
				return this._TRN_01;
			}
			set
			{
				if ((this._TRN_01 != value))
				{
					this.TRN_01Changing(value);
					this._TRN_01 = value;
					this.TRN_01Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_TRN_02", DbType="VarChar(50)")]
		public string TRN_02
		{
			get
			{
				return this._TRN_02;
			}
			set
			{
				if ((this._TRN_02 != value))
				{
					this.TRN_02Changing(value);
					this._TRN_02 = value;
					this.TRN_02Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_TRN_03", DbType="VarChar(50)")]
		public string TRN_03
		{
			get
			{
				return this._TRN_03;
			}
			set
			{
				if ((this._TRN_03 != value))
				{
					this.TRN_03Changing(value);
					this._TRN_03 = value;
					this.TRN_03Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_TRN_04", DbType="VarChar(50)")]
		public string TRN_04
		{
			get
			{
				return this._TRN_04;
			}
			set
			{
				if ((this._TRN_04 != value))
				{
					this.TRN_04Changing(value);
					this._TRN_04 = value;
					this.TRN_04Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_ID", DbType="VarChar(50)")]
		public string VC_User_ID
		{
			get
			{
				return this._VC_User_ID;
			}
			set
			{
				if ((this._VC_User_ID != value))
				{
					this.VC_User_IDChanging(value);
					this._VC_User_ID = value;
					this.VC_User_IDChanged();
				}
			}
		}
    }
}
#pragma warning restore 1591
