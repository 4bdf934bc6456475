#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Collections.Generic;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Patient_Insurance_Info")]
	public class tbl_Patient_Insurance_Info : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_INS_ID;
		
		private System.Nullable<decimal> _N_Patient_IDF;
		
		private string _VC_Insurance_Type;
		
		private System.Nullable<decimal> _N_Insurance_IDF;
		
		private string _VC_Policy_Num;
		
		private string _VC_Group_Name;
		
		private string _VC_Group_Num;
		
		private string _VC_Insurance_Plan_Type;
		
		private string _VC_Plan_Num;
		
		private System.Nullable<System.DateTime> _SDT_Effective_Date;
		
		private System.Nullable<System.DateTime> _SDT_Termination_Date;
		
		private string _VC_Capitated;
		
		private string _VC_PCP_During_Hours;
		
		private string _VC_PCP_After_Hours;
		
		private string _VC_Specialist;
		
		private string _VC_Rx_Copay;
		
		private string _VC_InNetwork;
		
		private string _VC_OutNetwork;
		
		private string _VC_InNetwork_Annual_Deductible;
		
		private string _VC_OutNetwork_Annual_Deductible;
		
		private string _VC_Precert_Required;
		
		private string _VC_Referral_Required;
		
		private string _VC_PCP_Required;
		
		private string _VC_COB_Required;
		
		private System.Nullable<decimal> _N_Preventive_visits_allowed;
		
		private string _VC_Preventive_visits_Type;
		
		private string _VC_Insurance_Plan_Type_Name;
		
		private string _VC_Sub_Chart_Number;
		
		private string _VC_ID_Card_Num;
		
		private System.Nullable<decimal> _N_Dependant_IDF;
		
		private System.DateTime _SDT_Modified_ON;
		
		private string _VC_PatientName;
		
		private string _VC_DependantRelationship;
		
		private bool _B_Is_Deleted;
		
		private System.Nullable<decimal> _VisitCoPay;
		
		private System.Nullable<long> _N_Case_Num;
		
		private bool _B_InActive;
		
		private System.Nullable<System.DateTime> _SDT_Migration_Date;
		
		private string _VC_Description;
		
		private string _VC_ModifiedBy_Id;
		
		private System.Nullable<decimal> _N_PCP_Copay;
		
		private System.Nullable<decimal> _N_Specialist_Copay;
		
		private System.Nullable<decimal> _N_Total_Deductible;
		
		private System.Nullable<decimal> _N_Remaining_Deductible;
		
		private System.Nullable<decimal> _N_CoInsurance_Perc;
		
		private string _VC_PCPName;

        private System.Nullable<System.DateTime> _SDT_EligbblityCheckDate;
		
		private EntityRef<tbl_Patient> _tbl_Patient;
		
		public tbl_Patient_Insurance_Info()
		{
			this._tbl_Patient = default(EntityRef<tbl_Patient>);
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_INS_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_INS_ID
		{
			get
			{
				return this._N_INS_ID;
			}
			set
			{
				if ((this._N_INS_ID != value))
				{
					this.SendPropertyChanging();
					this._N_INS_ID = value;
					this.SendPropertyChanged("N_INS_ID");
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
					if (this._tbl_Patient.HasLoadedOrAssignedValue)
					{
						throw new System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException();
					}
					this.SendPropertyChanging();
					this._N_Patient_IDF = value;
					this.SendPropertyChanged("N_Patient_IDF");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Type", DbType="VarChar(50)")]
		public string VC_Insurance_Type
		{
			get
			{
				return this._VC_Insurance_Type;
			}
			set
			{
				if ((this._VC_Insurance_Type != value))
				{
					this.SendPropertyChanging();
					this._VC_Insurance_Type = value;
					this.SendPropertyChanged("VC_Insurance_Type");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Insurance_IDF", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Insurance_IDF
		{
			get
			{
				return this._N_Insurance_IDF;
			}
			set
			{
				if ((this._N_Insurance_IDF != value))
				{
					this.SendPropertyChanging();
					this._N_Insurance_IDF = value;
					this.SendPropertyChanged("N_Insurance_IDF");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Policy_Num", DbType="VarChar(50)")]
		public string VC_Policy_Num
		{
			get
			{
				return this._VC_Policy_Num;
			}
			set
			{
				if ((this._VC_Policy_Num != value))
				{
					this.SendPropertyChanging();
					this._VC_Policy_Num = value;
					this.SendPropertyChanged("VC_Policy_Num");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Group_Name", DbType="VarChar(50)")]
		public string VC_Group_Name
		{
			get
			{
				return this._VC_Group_Name;
			}
			set
			{
				if ((this._VC_Group_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_Group_Name = value;
					this.SendPropertyChanged("VC_Group_Name");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Group_Num", DbType="VarChar(50)")]
		public string VC_Group_Num
		{
			get
			{
				return this._VC_Group_Num;
			}
			set
			{
				if ((this._VC_Group_Num != value))
				{
					this.SendPropertyChanging();
					this._VC_Group_Num = value;
					this.SendPropertyChanged("VC_Group_Num");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Plan_Type", DbType="VarChar(50)")]
		public string VC_Insurance_Plan_Type
		{
			get
			{
				return this._VC_Insurance_Plan_Type;
			}
			set
			{
				if ((this._VC_Insurance_Plan_Type != value))
				{
					this.SendPropertyChanging();
					this._VC_Insurance_Plan_Type = value;
					this.SendPropertyChanged("VC_Insurance_Plan_Type");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Plan_Num", DbType="VarChar(50)")]
		public string VC_Plan_Num
		{
			get
			{
				return this._VC_Plan_Num;
			}
			set
			{
				if ((this._VC_Plan_Num != value))
				{
					this.SendPropertyChanging();
					this._VC_Plan_Num = value;
					this.SendPropertyChanged("VC_Plan_Num");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Effective_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Effective_Date
		{
			get
			{
				return this._SDT_Effective_Date;
			}
			set
			{
				if ((this._SDT_Effective_Date != value))
				{
					this.SendPropertyChanging();
					this._SDT_Effective_Date = value;
					this.SendPropertyChanged("SDT_Effective_Date");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Termination_Date", DbType="DateTime")]
		public System.Nullable<System.DateTime> SDT_Termination_Date
		{
			get
			{
				return this._SDT_Termination_Date;
			}
			set
			{
				if ((this._SDT_Termination_Date != value))
				{
					this.SendPropertyChanging();
					this._SDT_Termination_Date = value;
					this.SendPropertyChanged("SDT_Termination_Date");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Capitated", DbType="VarChar(50)")]
		public string VC_Capitated
		{
			get
			{
				return this._VC_Capitated;
			}
			set
			{
				if ((this._VC_Capitated != value))
				{
					this.SendPropertyChanging();
					this._VC_Capitated = value;
					this.SendPropertyChanged("VC_Capitated");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_PCP_During_Hours", DbType="VarChar(50)")]
		public string VC_PCP_During_Hours
		{
			get
			{
				return this._VC_PCP_During_Hours;
			}
			set
			{
				if ((this._VC_PCP_During_Hours != value))
				{
					this.SendPropertyChanging();
					this._VC_PCP_During_Hours = value;
					this.SendPropertyChanged("VC_PCP_During_Hours");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_PCP_After_Hours", DbType="VarChar(50)")]
		public string VC_PCP_After_Hours
		{
			get
			{
				return this._VC_PCP_After_Hours;
			}
			set
			{
				if ((this._VC_PCP_After_Hours != value))
				{
					this.SendPropertyChanging();
					this._VC_PCP_After_Hours = value;
					this.SendPropertyChanged("VC_PCP_After_Hours");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Specialist", DbType="VarChar(50)")]
		public string VC_Specialist
		{
			get
			{
				return this._VC_Specialist;
			}
			set
			{
				if ((this._VC_Specialist != value))
				{
					this.SendPropertyChanging();
					this._VC_Specialist = value;
					this.SendPropertyChanged("VC_Specialist");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Rx_Copay", DbType="VarChar(50)")]
		public string VC_Rx_Copay
		{
			get
			{
				return this._VC_Rx_Copay;
			}
			set
			{
				if ((this._VC_Rx_Copay != value))
				{
					this.SendPropertyChanging();
					this._VC_Rx_Copay = value;
					this.SendPropertyChanged("VC_Rx_Copay");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_InNetwork", DbType="VarChar(50)")]
		public string VC_InNetwork
		{
			get
			{
				return this._VC_InNetwork;
			}
			set
			{
				if ((this._VC_InNetwork != value))
				{
					this.SendPropertyChanging();
					this._VC_InNetwork = value;
					this.SendPropertyChanged("VC_InNetwork");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_OutNetwork", DbType="VarChar(50)")]
		public string VC_OutNetwork
		{
			get
			{
				return this._VC_OutNetwork;
			}
			set
			{
				if ((this._VC_OutNetwork != value))
				{
					this.SendPropertyChanging();
					this._VC_OutNetwork = value;
					this.SendPropertyChanged("VC_OutNetwork");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_InNetwork_Annual_Deductible", DbType="VarChar(50)")]
		public string VC_InNetwork_Annual_Deductible
		{
			get
			{
				return this._VC_InNetwork_Annual_Deductible;
			}
			set
			{
				if ((this._VC_InNetwork_Annual_Deductible != value))
				{
					this.SendPropertyChanging();
					this._VC_InNetwork_Annual_Deductible = value;
					this.SendPropertyChanged("VC_InNetwork_Annual_Deductible");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_OutNetwork_Annual_Deductible", DbType="VarChar(50)")]
		public string VC_OutNetwork_Annual_Deductible
		{
			get
			{
				return this._VC_OutNetwork_Annual_Deductible;
			}
			set
			{
				if ((this._VC_OutNetwork_Annual_Deductible != value))
				{
					this.SendPropertyChanging();
					this._VC_OutNetwork_Annual_Deductible = value;
					this.SendPropertyChanged("VC_OutNetwork_Annual_Deductible");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Precert_Required", DbType="VarChar(50)")]
		public string VC_Precert_Required
		{
			get
			{
				return this._VC_Precert_Required;
			}
			set
			{
				if ((this._VC_Precert_Required != value))
				{
					this.SendPropertyChanging();
					this._VC_Precert_Required = value;
					this.SendPropertyChanged("VC_Precert_Required");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Referral_Required", DbType="VarChar(50)")]
		public string VC_Referral_Required
		{
			get
			{
				return this._VC_Referral_Required;
			}
			set
			{
				if ((this._VC_Referral_Required != value))
				{
					this.SendPropertyChanging();
					this._VC_Referral_Required = value;
					this.SendPropertyChanged("VC_Referral_Required");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_PCP_Required", DbType="VarChar(50)")]
		public string VC_PCP_Required
		{
			get
			{
				return this._VC_PCP_Required;
			}
			set
			{
				if ((this._VC_PCP_Required != value))
				{
					this.SendPropertyChanging();
					this._VC_PCP_Required = value;
					this.SendPropertyChanged("VC_PCP_Required");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_COB_Required", DbType="VarChar(50)")]
		public string VC_COB_Required
		{
			get
			{
				return this._VC_COB_Required;
			}
			set
			{
				if ((this._VC_COB_Required != value))
				{
					this.SendPropertyChanging();
					this._VC_COB_Required = value;
					this.SendPropertyChanged("VC_COB_Required");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Preventive_visits_allowed", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Preventive_visits_allowed
		{
			get
			{
				return this._N_Preventive_visits_allowed;
			}
			set
			{
				if ((this._N_Preventive_visits_allowed != value))
				{
					this.SendPropertyChanging();
					this._N_Preventive_visits_allowed = value;
					this.SendPropertyChanged("N_Preventive_visits_allowed");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Preventive_visits_Type", DbType="VarChar(50)")]
		public string VC_Preventive_visits_Type
		{
			get
			{
				return this._VC_Preventive_visits_Type;
			}
			set
			{
				if ((this._VC_Preventive_visits_Type != value))
				{
					this.SendPropertyChanging();
					this._VC_Preventive_visits_Type = value;
					this.SendPropertyChanged("VC_Preventive_visits_Type");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Plan_Type_Name", DbType="VarChar(200)")]
		public string VC_Insurance_Plan_Type_Name
		{
			get
			{
				return this._VC_Insurance_Plan_Type_Name;
			}
			set
			{
				if ((this._VC_Insurance_Plan_Type_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_Insurance_Plan_Type_Name = value;
					this.SendPropertyChanged("VC_Insurance_Plan_Type_Name");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Sub_Chart_Number", DbType="VarChar(100)")]
		public string VC_Sub_Chart_Number
		{
			get
			{
				return this._VC_Sub_Chart_Number;
			}
			set
			{
				if ((this._VC_Sub_Chart_Number != value))
				{
					this.SendPropertyChanging();
					this._VC_Sub_Chart_Number = value;
					this.SendPropertyChanged("VC_Sub_Chart_Number");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_ID_Card_Num", DbType="VarChar(50)")]
		public string VC_ID_Card_Num
		{
			get
			{
				return this._VC_ID_Card_Num;
			}
			set
			{
				if ((this._VC_ID_Card_Num != value))
				{
					this.SendPropertyChanging();
					this._VC_ID_Card_Num = value;
					this.SendPropertyChanged("VC_ID_Card_Num");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Dependant_IDF", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Dependant_IDF
		{
			get
			{
				return this._N_Dependant_IDF;
			}
			set
			{
				if ((this._N_Dependant_IDF != value))
				{
					this.SendPropertyChanging();
					this._N_Dependant_IDF = value;
					this.SendPropertyChanged("N_Dependant_IDF");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Modified_ON", DbType="SmallDateTime NOT NULL")]
		public System.DateTime SDT_Modified_ON
		{
			get
			{
				return this._SDT_Modified_ON;
			}
			set
			{
				if ((this._SDT_Modified_ON != value))
				{
					this.SendPropertyChanging();
					this._SDT_Modified_ON = value;
					this.SendPropertyChanged("SDT_Modified_ON");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_PatientName", DbType="VarChar(100)")]
		public string VC_PatientName
		{
			get
			{
				return this._VC_PatientName;
			}
			set
			{
				if ((this._VC_PatientName != value))
				{
					this.SendPropertyChanging();
					this._VC_PatientName = value;
					this.SendPropertyChanged("VC_PatientName");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_DependantRelationship", DbType="VarChar(50)")]
		public string VC_DependantRelationship
		{
			get
			{
				return this._VC_DependantRelationship;
			}
			set
			{
				if ((this._VC_DependantRelationship != value))
				{
					this.SendPropertyChanging();
					this._VC_DependantRelationship = value;
					this.SendPropertyChanged("VC_DependantRelationship");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Deleted", DbType="Bit NOT NULL")]
		public bool B_Is_Deleted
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VisitCoPay", DbType="Decimal(18,2)", UpdateCheck=UpdateCheck.Never)]
		public System.Nullable<decimal> VisitCoPay
		{
			get
			{
				return this._VisitCoPay;
			}
			set
			{
				if ((this._VisitCoPay != value))
				{
					this.SendPropertyChanging();
					this._VisitCoPay = value;
					this.SendPropertyChanged("VisitCoPay");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Case_Num", DbType="BigInt", UpdateCheck=UpdateCheck.Never)]
		public System.Nullable<long> N_Case_Num
		{
			get
			{
				return this._N_Case_Num;
			}
			set
			{
				if ((this._N_Case_Num != value))
				{
					this.SendPropertyChanging();
					this._N_Case_Num = value;
					this.SendPropertyChanged("N_Case_Num");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_InActive", DbType="Bit NOT NULL")]
		public bool B_InActive
		{
			get
			{
				return this._B_InActive;
			}
			set
			{
				if ((this._B_InActive != value))
				{
					this.SendPropertyChanging();
					this._B_InActive = value;
					this.SendPropertyChanged("B_InActive");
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
					this.SendPropertyChanging();
					this._SDT_Migration_Date = value;
					this.SendPropertyChanged("SDT_Migration_Date");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Description", DbType="VarChar(50)")]
		public string VC_Description
		{
			get
			{
				return this._VC_Description;
			}
			set
			{
				if ((this._VC_Description != value))
				{
					this.SendPropertyChanging();
					this._VC_Description = value;
					this.SendPropertyChanged("VC_Description");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_ModifiedBy_Id", DbType="Varchar(20)", CanBeNull=false, UpdateCheck=UpdateCheck.Never)]
		public string VC_ModifiedBy_Id
		{
			get
			{
				return this._VC_ModifiedBy_Id;
			}
			set
			{
				if ((this._VC_ModifiedBy_Id != value))
				{
					this.SendPropertyChanging();
					this._VC_ModifiedBy_Id = value;
					this.SendPropertyChanged("VC_ModifiedBy_Id");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_PCP_Copay", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_PCP_Copay
		{
			get
			{
				return this._N_PCP_Copay;
			}
			set
			{
				if ((this._N_PCP_Copay != value))
				{
					this.SendPropertyChanging();
					this._N_PCP_Copay = value;
					this.SendPropertyChanged("N_PCP_Copay");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Specialist_Copay", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Specialist_Copay
		{
			get
			{
				return this._N_Specialist_Copay;
			}
			set
			{
				if ((this._N_Specialist_Copay != value))
				{
					this.SendPropertyChanging();
					this._N_Specialist_Copay = value;
					this.SendPropertyChanged("N_Specialist_Copay");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Total_Deductible", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Total_Deductible
		{
			get
			{
				return this._N_Total_Deductible;
			}
			set
			{
				if ((this._N_Total_Deductible != value))
				{
					this.SendPropertyChanging();
					this._N_Total_Deductible = value;
					this.SendPropertyChanged("N_Total_Deductible");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Remaining_Deductible", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Remaining_Deductible
		{
			get
			{
				return this._N_Remaining_Deductible;
			}
			set
			{
				if ((this._N_Remaining_Deductible != value))
				{
					this.SendPropertyChanging();
					this._N_Remaining_Deductible = value;
					this.SendPropertyChanged("N_Remaining_Deductible");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_CoInsurance_Perc", DbType="decimal(18,0)")]
		public System.Nullable<decimal> N_CoInsurance_Perc
		{
			get
			{
				return this._N_CoInsurance_Perc;
			}
			set
			{
				if ((this._N_CoInsurance_Perc != value))
				{
					this.SendPropertyChanging();
					this._N_CoInsurance_Perc = value;
					this.SendPropertyChanged("N_CoInsurance_Perc");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_PCPName", DbType="varchar(100)")]
		public string VC_PCPName
		{
			get
			{
				return this._VC_PCPName;
			}
			set
			{
				if ((this._VC_PCPName != value))
				{
					this.SendPropertyChanging();
					this._VC_PCPName = value;
					this.SendPropertyChanged("VC_PCPName");
				}
			}
		}

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_SDT_EligbblityCheckDate", DbType = "DateTime")]
        public System.Nullable<System.DateTime> SDT_EligibilityCheckDate
        {
            get
            {
                return this._SDT_EligbblityCheckDate;
            }
            set
            {
                if ((this._SDT_EligbblityCheckDate != value))
                {
                    this.SendPropertyChanging();
                    this._SDT_EligbblityCheckDate = value;
                    this.SendPropertyChanged("SDT_EligibilityCheckDate");
                }
            }
        }
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_Patient_tbl_Patient_Insurance_Info", Storage="_tbl_Patient", ThisKey="N_Patient_IDF", OtherKey="N_Patient_ID", IsForeignKey=true)]
		public tbl_Patient tbl_Patient
		{
			get
			{
				return this._tbl_Patient.Entity;
			}
			set
			{
				tbl_Patient previousValue = this._tbl_Patient.Entity;
				if (((previousValue != value) 
							|| (this._tbl_Patient.HasLoadedOrAssignedValue == false)))
				{
					this.SendPropertyChanging();
					if ((previousValue != null))
					{
						this._tbl_Patient.Entity = null;
						previousValue.tbl_Patient_Insurance_Infos.Remove(this);
					}
					this._tbl_Patient.Entity = value;
					if ((value != null))
					{
						value.tbl_Patient_Insurance_Infos.Add(this);
						this._N_Patient_IDF = value.N_Patient_ID;
					}
					else
					{
						this._N_Patient_IDF = default(Nullable<decimal>);
					}
					this.SendPropertyChanged("tbl_Patient");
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
}
#pragma warning restore 1591
