#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System;
	using System.ComponentModel;
	using System.Data.Linq.Mapping;
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Claims")]
	public class tbl_Claim : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _ClaimID;
		
		private System.Nullable<decimal> _PatientID;
		
		private System.Nullable<decimal> _ClientID;
		
		private decimal _Claim_Number;
		
		private System.Nullable<decimal> _Case_Number;
		
		private string _Billing_Code;
		
		private string _Indicator_1;
		
		private System.Nullable<int> _Batch_Number_1;
		
		private System.Nullable<int> _Batch_Number_2;
		
		private System.Nullable<int> _Batch_Number_3;
		
		private string _EMC_Receiver_1;
		
		private string _EMC_Receiver_2;
		
		private string _EMC_Receiver_3;
		
		private System.Nullable<decimal> _Insurance_Code_1;
		
		private System.Nullable<decimal> _Insurance_Code_2;
		
		private System.Nullable<decimal> _Insurance_Code_3;
		
		private System.Nullable<decimal> _ProviderID;
		
		private string _Primary_Billing_Method;
		
		private string _Secondary_Billing_Method;
		
		private string _Tertiary_Billing_Method;
		
		private string _Claim_Status_1;
		
		private string _Claim_Status_2;
		
		private string _Claim_Status_3;
		
		private System.Nullable<System.DateTime> _Primary_Billing_Date;
		
		private System.Nullable<System.DateTime> _Secondary_Billing_Date;
		
		private System.Nullable<System.DateTime> _Tertiary_Billing_Date;
		
		private System.Nullable<int> _Primary_Submission_Count;
		
		private System.Nullable<int> _Secondary_Submission_Cnt;
		
		private System.Nullable<int> _Tertiary_Submission_Count;
		
		private System.Nullable<System.DateTime> _Date_Created;
		
		private string _Comment;
		
		private System.Nullable<System.DateTime> _Initial_Billing_Date_1;
		
		private System.Nullable<System.DateTime> _Initial_Billing_Date_2;
		
		private System.Nullable<System.DateTime> _Initial_Billing_Date_3;
		
		private string _User_Code;
		
		private string _Diagnosis_Code_1;
		
		private string _Diagnosis_Code_2;
		
		private string _Diagnosis_Code_3;
		
		private string _Diagnosis_Code_4;
		
		private System.Nullable<System.DateTime> _Date_Modified;
		
		private string _Frequency_Type;
		
		private string _Facility;
		
		private System.Nullable<System.DateTime> _First_Date_of_Service;
		
		private System.Nullable<decimal> _Amount;
		
		private System.Nullable<bool> _Primary_Sent;
		
		private System.Nullable<bool> _Secondary_Sent;
		
		private System.Nullable<bool> _Tertiary_Sent;
		
		private string _Diagnosis_Code5;
		
		private string _Diagnosis_Code6;
		
		private string _Diagnosis_Code7;
		
		private string _Diagnosis_Code8;
		
		private string _Diagnosis_Code1_POA;
		
		private string _Diagnosis_Code2_POA;
		
		private string _Diagnosis_Code3_POA;
		
		private string _Diagnosis_Code4_POA;
		
		private string _Diagnosis_Code5_POA;
		
		private string _Diagnosis_Code6_POA;
		
		private string _Diagnosis_Code7_POA;
		
		private string _Diagnosis_Code8_POA;
		
		private string _Note_Reference_Code;
		
		private string _Claim_Note;
		
		private string _Contract_Type_Code;
		
		private System.Nullable<decimal> _Contract_Amount;
		
		private System.Nullable<double> _Contract_Percent;
		
		private string _Contract_Code;
		
		private System.Nullable<double> _Terms_Discount_Percent;
		
		private string _Contract_Version_Identifier;
		
		private string _Diagnosis_Code9;
		
		private string _Diagnosis_Code10;
		
		private string _Diagnosis_Code11;
		
		private string _Diagnosis_Code12;
		
		private string _Diagnosis_Code9_POA;
		
		private string _Diagnosis_Code10_POA;
		
		private string _Diagnosis_Code11_POA;
		
		private string _Diagnosis_Code12_POA;
		
		private System.Nullable<decimal> _Purch_Svc_Amt;
		
		private System.Nullable<System.DateTime> _MigrationDate;
		
		private System.Nullable<bool> _B_Is_Audit_Completed;
		
		private string _SourceFrom;
		
		private System.Nullable<decimal> _AppointmentID;
		
		private System.Nullable<int> _N_Status_ID;
		
		private System.Nullable<int> _Place_Of_Service;
		
		private string _Authorization_Number;
		
		private string _CLIA_Number;
		
		private System.Nullable<decimal> _Copay_Amount;
		
		private System.Nullable<int> _Referring_Provide_ID;
		
		private System.Nullable<System.DateTime> _Hospitalization_Date_From;
		
		private System.Nullable<System.DateTime> _Hospitalization_Date_To;
		
		private string _Insurance_Type;
		
		private string _Insurance_Name;
		
		private string _Group_Number;
		
		private string _Policy_Number;
		
		private System.Nullable<System.DateTime> _DOS;
		
		private string _Insurance_Name_2;
		
		private string _Insurance_Name_3;
		
		private string _Group_Num_2;
		
		private string _Group_Num_3;
		
		private string _Policy_Num_2;
		
		private string _Policy_Num_3;
		
		private string _SubmittedBy;
		
		private System.Nullable<System.DateTime> _SDT_SubmissionDate;
		
		private string _ReSubmittedBy;
		
		private System.Nullable<System.DateTime> _SDT_ReSubmissionDate;
		
		public tbl_Claim()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ClaimID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal ClaimID
		{
			get
			{
				return this._ClaimID;
			}
			set
			{
				if ((this._ClaimID != value))
				{
					this.SendPropertyChanging();
					this._ClaimID = value;
					this.SendPropertyChanged("ClaimID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PatientID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> PatientID
		{
			get
			{
				return this._PatientID;
			}
			set
			{
				if ((this._PatientID != value))
				{
					this.SendPropertyChanging();
					this._PatientID = value;
					this.SendPropertyChanged("PatientID");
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
					this.SendPropertyChanging();
					this._ClientID = value;
					this.SendPropertyChanged("ClientID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Claim_Number", DbType="Decimal(18,0) NOT NULL")]
		public decimal Claim_Number
		{
			get
			{
				return this._Claim_Number;
			}
			set
			{
				if ((this._Claim_Number != value))
				{
					this.SendPropertyChanging();
					this._Claim_Number = value;
					this.SendPropertyChanged("Claim_Number");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Case_Number", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> Case_Number
		{
			get
			{
				return this._Case_Number;
			}
			set
			{
				if ((this._Case_Number != value))
				{
					this.SendPropertyChanging();
					this._Case_Number = value;
					this.SendPropertyChanged("Case_Number");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Billing_Code", DbType="VarChar(10)")]
		public string Billing_Code
		{
			get
			{
				return this._Billing_Code;
			}
			set
			{
				if ((this._Billing_Code != value))
				{
					this.SendPropertyChanging();
					this._Billing_Code = value;
					this.SendPropertyChanged("Billing_Code");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Indicator_1", DbType="VarChar(10)")]
		public string Indicator_1
		{
			get
			{
				return this._Indicator_1;
			}
			set
			{
				if ((this._Indicator_1 != value))
				{
					this.SendPropertyChanging();
					this._Indicator_1 = value;
					this.SendPropertyChanged("Indicator_1");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Batch_Number_1", DbType="Int")]
		public System.Nullable<int> Batch_Number_1
		{
			get
			{
				return this._Batch_Number_1;
			}
			set
			{
				if ((this._Batch_Number_1 != value))
				{
					this.SendPropertyChanging();
					this._Batch_Number_1 = value;
					this.SendPropertyChanged("Batch_Number_1");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Batch_Number_2", DbType="Int")]
		public System.Nullable<int> Batch_Number_2
		{
			get
			{
				return this._Batch_Number_2;
			}
			set
			{
				if ((this._Batch_Number_2 != value))
				{
					this.SendPropertyChanging();
					this._Batch_Number_2 = value;
					this.SendPropertyChanged("Batch_Number_2");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Batch_Number_3", DbType="Int")]
		public System.Nullable<int> Batch_Number_3
		{
			get
			{
				return this._Batch_Number_3;
			}
			set
			{
				if ((this._Batch_Number_3 != value))
				{
					this.SendPropertyChanging();
					this._Batch_Number_3 = value;
					this.SendPropertyChanged("Batch_Number_3");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EMC_Receiver_1", DbType="VarChar(10)")]
		public string EMC_Receiver_1
		{
			get
			{
				return this._EMC_Receiver_1;
			}
			set
			{
				if ((this._EMC_Receiver_1 != value))
				{
					this.SendPropertyChanging();
					this._EMC_Receiver_1 = value;
					this.SendPropertyChanged("EMC_Receiver_1");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EMC_Receiver_2", DbType="VarChar(10)")]
		public string EMC_Receiver_2
		{
			get
			{
				return this._EMC_Receiver_2;
			}
			set
			{
				if ((this._EMC_Receiver_2 != value))
				{
					this.SendPropertyChanging();
					this._EMC_Receiver_2 = value;
					this.SendPropertyChanged("EMC_Receiver_2");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EMC_Receiver_3", DbType="VarChar(10)")]
		public string EMC_Receiver_3
		{
			get
			{
				return this._EMC_Receiver_3;
			}
			set
			{
				if ((this._EMC_Receiver_3 != value))
				{
					this.SendPropertyChanging();
					this._EMC_Receiver_3 = value;
					this.SendPropertyChanged("EMC_Receiver_3");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_Code_1", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> Insurance_Code_1
		{
			get
			{
				return this._Insurance_Code_1;
			}
			set
			{
				if ((this._Insurance_Code_1 != value))
				{
					this.SendPropertyChanging();
					this._Insurance_Code_1 = value;
					this.SendPropertyChanged("Insurance_Code_1");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_Code_2", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> Insurance_Code_2
		{
			get
			{
				return this._Insurance_Code_2;
			}
			set
			{
				if ((this._Insurance_Code_2 != value))
				{
					this.SendPropertyChanging();
					this._Insurance_Code_2 = value;
					this.SendPropertyChanged("Insurance_Code_2");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_Code_3", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> Insurance_Code_3
		{
			get
			{
				return this._Insurance_Code_3;
			}
			set
			{
				if ((this._Insurance_Code_3 != value))
				{
					this.SendPropertyChanging();
					this._Insurance_Code_3 = value;
					this.SendPropertyChanged("Insurance_Code_3");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ProviderID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> ProviderID
		{
			get
			{
				return this._ProviderID;
			}
			set
			{
				if ((this._ProviderID != value))
				{
					this.SendPropertyChanging();
					this._ProviderID = value;
					this.SendPropertyChanged("ProviderID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Primary_Billing_Method", DbType="VarChar(5)")]
		public string Primary_Billing_Method
		{
			get
			{
				return this._Primary_Billing_Method;
			}
			set
			{
				if ((this._Primary_Billing_Method != value))
				{
					this.SendPropertyChanging();
					this._Primary_Billing_Method = value;
					this.SendPropertyChanged("Primary_Billing_Method");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Secondary_Billing_Method", DbType="VarChar(5)")]
		public string Secondary_Billing_Method
		{
			get
			{
				return this._Secondary_Billing_Method;
			}
			set
			{
				if ((this._Secondary_Billing_Method != value))
				{
					this.SendPropertyChanging();
					this._Secondary_Billing_Method = value;
					this.SendPropertyChanged("Secondary_Billing_Method");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Tertiary_Billing_Method", DbType="VarChar(5)")]
		public string Tertiary_Billing_Method
		{
			get
			{
				return this._Tertiary_Billing_Method;
			}
			set
			{
				if ((this._Tertiary_Billing_Method != value))
				{
					this.SendPropertyChanging();
					this._Tertiary_Billing_Method = value;
					this.SendPropertyChanged("Tertiary_Billing_Method");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Claim_Status_1", DbType="VarChar(5)")]
		public string Claim_Status_1
		{
			get
			{
				return this._Claim_Status_1;
			}
			set
			{
				if ((this._Claim_Status_1 != value))
				{
					this.SendPropertyChanging();
					this._Claim_Status_1 = value;
					this.SendPropertyChanged("Claim_Status_1");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Claim_Status_2", DbType="VarChar(5)")]
		public string Claim_Status_2
		{
			get
			{
				return this._Claim_Status_2;
			}
			set
			{
				if ((this._Claim_Status_2 != value))
				{
					this.SendPropertyChanging();
					this._Claim_Status_2 = value;
					this.SendPropertyChanged("Claim_Status_2");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Claim_Status_3", DbType="VarChar(5)")]
		public string Claim_Status_3
		{
			get
			{
				return this._Claim_Status_3;
			}
			set
			{
				if ((this._Claim_Status_3 != value))
				{
					this.SendPropertyChanging();
					this._Claim_Status_3 = value;
					this.SendPropertyChanged("Claim_Status_3");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Primary_Billing_Date", DbType="Date")]
		public System.Nullable<System.DateTime> Primary_Billing_Date
		{
			get
			{
				return this._Primary_Billing_Date;
			}
			set
			{
				if ((this._Primary_Billing_Date != value))
				{
					this.SendPropertyChanging();
					this._Primary_Billing_Date = value;
					this.SendPropertyChanged("Primary_Billing_Date");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Secondary_Billing_Date", DbType="Date")]
		public System.Nullable<System.DateTime> Secondary_Billing_Date
		{
			get
			{
				return this._Secondary_Billing_Date;
			}
			set
			{
				if ((this._Secondary_Billing_Date != value))
				{
					this.SendPropertyChanging();
					this._Secondary_Billing_Date = value;
					this.SendPropertyChanged("Secondary_Billing_Date");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Tertiary_Billing_Date", DbType="Date")]
		public System.Nullable<System.DateTime> Tertiary_Billing_Date
		{
			get
			{
				return this._Tertiary_Billing_Date;
			}
			set
			{
				if ((this._Tertiary_Billing_Date != value))
				{
					this.SendPropertyChanging();
					this._Tertiary_Billing_Date = value;
					this.SendPropertyChanged("Tertiary_Billing_Date");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Primary_Submission_Count", DbType="Int")]
		public System.Nullable<int> Primary_Submission_Count
		{
			get
			{
				return this._Primary_Submission_Count;
			}
			set
			{
				if ((this._Primary_Submission_Count != value))
				{
					this.SendPropertyChanging();
					this._Primary_Submission_Count = value;
					this.SendPropertyChanged("Primary_Submission_Count");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Secondary_Submission_Cnt", DbType="Int")]
		public System.Nullable<int> Secondary_Submission_Cnt
		{
			get
			{
				return this._Secondary_Submission_Cnt;
			}
			set
			{
				if ((this._Secondary_Submission_Cnt != value))
				{
					this.SendPropertyChanging();
					this._Secondary_Submission_Cnt = value;
					this.SendPropertyChanged("Secondary_Submission_Cnt");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Tertiary_Submission_Count", DbType="Int")]
		public System.Nullable<int> Tertiary_Submission_Count
		{
			get
			{
				return this._Tertiary_Submission_Count;
			}
			set
			{
				if ((this._Tertiary_Submission_Count != value))
				{
					this.SendPropertyChanging();
					this._Tertiary_Submission_Count = value;
					this.SendPropertyChanged("Tertiary_Submission_Count");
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
					this.SendPropertyChanging();
					this._Date_Created = value;
					this.SendPropertyChanged("Date_Created");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Comment", DbType="VarChar(MAX)")]
		public string Comment
		{
			get
			{
				return this._Comment;
			}
			set
			{
				if ((this._Comment != value))
				{
					this.SendPropertyChanging();
					this._Comment = value;
					this.SendPropertyChanged("Comment");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Initial_Billing_Date_1", DbType="Date")]
		public System.Nullable<System.DateTime> Initial_Billing_Date_1
		{
			get
			{
				return this._Initial_Billing_Date_1;
			}
			set
			{
				if ((this._Initial_Billing_Date_1 != value))
				{
					this.SendPropertyChanging();
					this._Initial_Billing_Date_1 = value;
					this.SendPropertyChanged("Initial_Billing_Date_1");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Initial_Billing_Date_2", DbType="Date")]
		public System.Nullable<System.DateTime> Initial_Billing_Date_2
		{
			get
			{
				return this._Initial_Billing_Date_2;
			}
			set
			{
				if ((this._Initial_Billing_Date_2 != value))
				{
					this.SendPropertyChanging();
					this._Initial_Billing_Date_2 = value;
					this.SendPropertyChanged("Initial_Billing_Date_2");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Initial_Billing_Date_3", DbType="Date")]
		public System.Nullable<System.DateTime> Initial_Billing_Date_3
		{
			get
			{
				return this._Initial_Billing_Date_3;
			}
			set
			{
				if ((this._Initial_Billing_Date_3 != value))
				{
					this.SendPropertyChanging();
					this._Initial_Billing_Date_3 = value;
					this.SendPropertyChanged("Initial_Billing_Date_3");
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
					this.SendPropertyChanging();
					this._User_Code = value;
					this.SendPropertyChanged("User_Code");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code_1", DbType="VarChar(20)")]
		public string Diagnosis_Code_1
		{
			get
			{
				return this._Diagnosis_Code_1;
			}
			set
			{
				if ((this._Diagnosis_Code_1 != value))
				{
					this.SendPropertyChanging();
					this._Diagnosis_Code_1 = value;
					this.SendPropertyChanged("Diagnosis_Code_1");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code_2", DbType="VarChar(20)")]
		public string Diagnosis_Code_2
		{
			get
			{
				return this._Diagnosis_Code_2;
			}
			set
			{
				if ((this._Diagnosis_Code_2 != value))
				{
					this.SendPropertyChanging();
					this._Diagnosis_Code_2 = value;
					this.SendPropertyChanged("Diagnosis_Code_2");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code_3", DbType="VarChar(20)")]
		public string Diagnosis_Code_3
		{
			get
			{
				return this._Diagnosis_Code_3;
			}
			set
			{
				if ((this._Diagnosis_Code_3 != value))
				{
					this.SendPropertyChanging();
					this._Diagnosis_Code_3 = value;
					this.SendPropertyChanged("Diagnosis_Code_3");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code_4", DbType="VarChar(20)")]
		public string Diagnosis_Code_4
		{
			get
			{
				return this._Diagnosis_Code_4;
			}
			set
			{
				if ((this._Diagnosis_Code_4 != value))
				{
					this.SendPropertyChanging();
					this._Diagnosis_Code_4 = value;
					this.SendPropertyChanged("Diagnosis_Code_4");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Date_Modified", DbType="DateTime")]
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
					this.SendPropertyChanging();
					this._Date_Modified = value;
					this.SendPropertyChanged("Date_Modified");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Frequency_Type", DbType="VarChar(5)")]
		public string Frequency_Type
		{
			get
			{
				return this._Frequency_Type;
			}
			set
			{
				if ((this._Frequency_Type != value))
				{
					this.SendPropertyChanging();
					this._Frequency_Type = value;
					this.SendPropertyChanged("Frequency_Type");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Facility", DbType="VarChar(10)")]
		public string Facility
		{
			get
			{
				return this._Facility;
			}
			set
			{
				if ((this._Facility != value))
				{
					this.SendPropertyChanging();
					this._Facility = value;
					this.SendPropertyChanged("Facility");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_First_Date_of_Service", DbType="DateTime2")]
		public System.Nullable<System.DateTime> First_Date_of_Service
		{
			get
			{
				return this._First_Date_of_Service;
			}
			set
			{
				if ((this._First_Date_of_Service != value))
				{
					this.SendPropertyChanging();
					this._First_Date_of_Service = value;
					this.SendPropertyChanged("First_Date_of_Service");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Amount", DbType="Decimal(22,4)")]
		public System.Nullable<decimal> Amount
		{
			get
			{
				return this._Amount;
			}
			set
			{
				if ((this._Amount != value))
				{
					this.SendPropertyChanging();
					this._Amount = value;
					this.SendPropertyChanged("Amount");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Primary_Sent", DbType="Bit")]
		public System.Nullable<bool> Primary_Sent
		{
			get
			{
				return this._Primary_Sent;
			}
			set
			{
				if ((this._Primary_Sent != value))
				{
					this.SendPropertyChanging();
					this._Primary_Sent = value;
					this.SendPropertyChanged("Primary_Sent");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Secondary_Sent", DbType="Bit")]
		public System.Nullable<bool> Secondary_Sent
		{
			get
			{
				return this._Secondary_Sent;
			}
			set
			{
				if ((this._Secondary_Sent != value))
				{
					this.SendPropertyChanging();
					this._Secondary_Sent = value;
					this.SendPropertyChanged("Secondary_Sent");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Tertiary_Sent", DbType="Bit")]
		public System.Nullable<bool> Tertiary_Sent
		{
			get
			{
				return this._Tertiary_Sent;
			}
			set
			{
				if ((this._Tertiary_Sent != value))
				{
					this.SendPropertyChanging();
					this._Tertiary_Sent = value;
					this.SendPropertyChanged("Tertiary_Sent");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code5", DbType="VarChar(10)")]
		public string Diagnosis_Code5
		{
			get
			{
				return this._Diagnosis_Code5;
			}
			set
			{
				if ((this._Diagnosis_Code5 != value))
				{
					this.SendPropertyChanging();
					this._Diagnosis_Code5 = value;
					this.SendPropertyChanged("Diagnosis_Code5");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code6", DbType="VarChar(10)")]
		public string Diagnosis_Code6
		{
			get
			{
				return this._Diagnosis_Code6;
			}
			set
			{
				if ((this._Diagnosis_Code6 != value))
				{
					this.SendPropertyChanging();
					this._Diagnosis_Code6 = value;
					this.SendPropertyChanged("Diagnosis_Code6");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code7", DbType="VarChar(10)")]
		public string Diagnosis_Code7
		{
			get
			{
				return this._Diagnosis_Code7;
			}
			set
			{
				if ((this._Diagnosis_Code7 != value))
				{
					this.SendPropertyChanging();
					this._Diagnosis_Code7 = value;
					this.SendPropertyChanged("Diagnosis_Code7");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code8", DbType="VarChar(10)")]
		public string Diagnosis_Code8
		{
			get
			{
				return this._Diagnosis_Code8;
			}
			set
			{
				if ((this._Diagnosis_Code8 != value))
				{
					this.SendPropertyChanging();
					this._Diagnosis_Code8 = value;
					this.SendPropertyChanged("Diagnosis_Code8");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code1_POA", DbType="VarChar(5)")]
		public string Diagnosis_Code1_POA
		{
			get
			{
				return this._Diagnosis_Code1_POA;
			}
			set
			{
				if ((this._Diagnosis_Code1_POA != value))
				{
					this.SendPropertyChanging();
					this._Diagnosis_Code1_POA = value;
					this.SendPropertyChanged("Diagnosis_Code1_POA");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code2_POA", DbType="VarChar(5)")]
		public string Diagnosis_Code2_POA
		{
			get
			{
				return this._Diagnosis_Code2_POA;
			}
			set
			{
				if ((this._Diagnosis_Code2_POA != value))
				{
					this.SendPropertyChanging();
					this._Diagnosis_Code2_POA = value;
					this.SendPropertyChanged("Diagnosis_Code2_POA");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code3_POA", DbType="VarChar(5)")]
		public string Diagnosis_Code3_POA
		{
			get
			{
				return this._Diagnosis_Code3_POA;
			}
			set
			{
				if ((this._Diagnosis_Code3_POA != value))
				{
					this.SendPropertyChanging();
					this._Diagnosis_Code3_POA = value;
					this.SendPropertyChanged("Diagnosis_Code3_POA");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code4_POA", DbType="VarChar(5)")]
		public string Diagnosis_Code4_POA
		{
			get
			{
				return this._Diagnosis_Code4_POA;
			}
			set
			{
				if ((this._Diagnosis_Code4_POA != value))
				{
					this.SendPropertyChanging();
					this._Diagnosis_Code4_POA = value;
					this.SendPropertyChanged("Diagnosis_Code4_POA");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code5_POA", DbType="VarChar(5)")]
		public string Diagnosis_Code5_POA
		{
			get
			{
				return this._Diagnosis_Code5_POA;
			}
			set
			{
				if ((this._Diagnosis_Code5_POA != value))
				{
					this.SendPropertyChanging();
					this._Diagnosis_Code5_POA = value;
					this.SendPropertyChanged("Diagnosis_Code5_POA");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code6_POA", DbType="VarChar(5)")]
		public string Diagnosis_Code6_POA
		{
			get
			{
				return this._Diagnosis_Code6_POA;
			}
			set
			{
				if ((this._Diagnosis_Code6_POA != value))
				{
					this.SendPropertyChanging();
					this._Diagnosis_Code6_POA = value;
					this.SendPropertyChanged("Diagnosis_Code6_POA");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code7_POA", DbType="VarChar(5)")]
		public string Diagnosis_Code7_POA
		{
			get
			{
				return this._Diagnosis_Code7_POA;
			}
			set
			{
				if ((this._Diagnosis_Code7_POA != value))
				{
					this.SendPropertyChanging();
					this._Diagnosis_Code7_POA = value;
					this.SendPropertyChanged("Diagnosis_Code7_POA");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code8_POA", DbType="VarChar(5)")]
		public string Diagnosis_Code8_POA
		{
			get
			{
				return this._Diagnosis_Code8_POA;
			}
			set
			{
				if ((this._Diagnosis_Code8_POA != value))
				{
					this.SendPropertyChanging();
					this._Diagnosis_Code8_POA = value;
					this.SendPropertyChanged("Diagnosis_Code8_POA");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Note_Reference_Code", DbType="VarChar(5)")]
		public string Note_Reference_Code
		{
			get
			{
				return this._Note_Reference_Code;
			}
			set
			{
				if ((this._Note_Reference_Code != value))
				{
					this.SendPropertyChanging();
					this._Note_Reference_Code = value;
					this.SendPropertyChanged("Note_Reference_Code");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Claim_Note", DbType="VarChar(100)")]
		public string Claim_Note
		{
			get
			{
				return this._Claim_Note;
			}
			set
			{
				if ((this._Claim_Note != value))
				{
					this.SendPropertyChanging();
					this._Claim_Note = value;
					this.SendPropertyChanged("Claim_Note");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Contract_Type_Code", DbType="VarChar(5)")]
		public string Contract_Type_Code
		{
			get
			{
				return this._Contract_Type_Code;
			}
			set
			{
				if ((this._Contract_Type_Code != value))
				{
					this.SendPropertyChanging();
					this._Contract_Type_Code = value;
					this.SendPropertyChanged("Contract_Type_Code");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Contract_Amount", DbType="Decimal(22,4)")]
		public System.Nullable<decimal> Contract_Amount
		{
			get
			{
				return this._Contract_Amount;
			}
			set
			{
				if ((this._Contract_Amount != value))
				{
					this.SendPropertyChanging();
					this._Contract_Amount = value;
					this.SendPropertyChanged("Contract_Amount");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Contract_Percent", DbType="Float")]
		public System.Nullable<double> Contract_Percent
		{
			get
			{
				return this._Contract_Percent;
			}
			set
			{
				if ((this._Contract_Percent != value))
				{
					this.SendPropertyChanging();
					this._Contract_Percent = value;
					this.SendPropertyChanged("Contract_Percent");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Contract_Code", DbType="VarChar(50)")]
		public string Contract_Code
		{
			get
			{
				return this._Contract_Code;
			}
			set
			{
				if ((this._Contract_Code != value))
				{
					this.SendPropertyChanging();
					this._Contract_Code = value;
					this.SendPropertyChanged("Contract_Code");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Terms_Discount_Percent", DbType="Float")]
		public System.Nullable<double> Terms_Discount_Percent
		{
			get
			{
				return this._Terms_Discount_Percent;
			}
			set
			{
				if ((this._Terms_Discount_Percent != value))
				{
					this.SendPropertyChanging();
					this._Terms_Discount_Percent = value;
					this.SendPropertyChanged("Terms_Discount_Percent");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Contract_Version_Identifier", DbType="VarChar(50)")]
		public string Contract_Version_Identifier
		{
			get
			{
				return this._Contract_Version_Identifier;
			}
			set
			{
				if ((this._Contract_Version_Identifier != value))
				{
					this.SendPropertyChanging();
					this._Contract_Version_Identifier = value;
					this.SendPropertyChanged("Contract_Version_Identifier");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code9", DbType="VarChar(10)")]
		public string Diagnosis_Code9
		{
			get
			{
				return this._Diagnosis_Code9;
			}
			set
			{
				if ((this._Diagnosis_Code9 != value))
				{
					this.SendPropertyChanging();
					this._Diagnosis_Code9 = value;
					this.SendPropertyChanged("Diagnosis_Code9");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code10", DbType="VarChar(10)")]
		public string Diagnosis_Code10
		{
			get
			{
				return this._Diagnosis_Code10;
			}
			set
			{
				if ((this._Diagnosis_Code10 != value))
				{
					this.SendPropertyChanging();
					this._Diagnosis_Code10 = value;
					this.SendPropertyChanged("Diagnosis_Code10");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code11", DbType="VarChar(10)")]
		public string Diagnosis_Code11
		{
			get
			{
				return this._Diagnosis_Code11;
			}
			set
			{
				if ((this._Diagnosis_Code11 != value))
				{
					this.SendPropertyChanging();
					this._Diagnosis_Code11 = value;
					this.SendPropertyChanged("Diagnosis_Code11");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code12", DbType="VarChar(10)")]
		public string Diagnosis_Code12
		{
			get
			{
				return this._Diagnosis_Code12;
			}
			set
			{
				if ((this._Diagnosis_Code12 != value))
				{
					this.SendPropertyChanging();
					this._Diagnosis_Code12 = value;
					this.SendPropertyChanged("Diagnosis_Code12");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code9_POA", DbType="VarChar(5)")]
		public string Diagnosis_Code9_POA
		{
			get
			{
				return this._Diagnosis_Code9_POA;
			}
			set
			{
				if ((this._Diagnosis_Code9_POA != value))
				{
					this.SendPropertyChanging();
					this._Diagnosis_Code9_POA = value;
					this.SendPropertyChanged("Diagnosis_Code9_POA");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code10_POA", DbType="VarChar(5)")]
		public string Diagnosis_Code10_POA
		{
			get
			{
				return this._Diagnosis_Code10_POA;
			}
			set
			{
				if ((this._Diagnosis_Code10_POA != value))
				{
					this.SendPropertyChanging();
					this._Diagnosis_Code10_POA = value;
					this.SendPropertyChanged("Diagnosis_Code10_POA");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code11_POA", DbType="VarChar(5)")]
		public string Diagnosis_Code11_POA
		{
			get
			{
				return this._Diagnosis_Code11_POA;
			}
			set
			{
				if ((this._Diagnosis_Code11_POA != value))
				{
					this.SendPropertyChanging();
					this._Diagnosis_Code11_POA = value;
					this.SendPropertyChanged("Diagnosis_Code11_POA");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code12_POA", DbType="VarChar(5)")]
		public string Diagnosis_Code12_POA
		{
			get
			{
				return this._Diagnosis_Code12_POA;
			}
			set
			{
				if ((this._Diagnosis_Code12_POA != value))
				{
					this.SendPropertyChanging();
					this._Diagnosis_Code12_POA = value;
					this.SendPropertyChanged("Diagnosis_Code12_POA");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Purch_Svc_Amt", DbType="Decimal(22,4)")]
		public System.Nullable<decimal> Purch_Svc_Amt
		{
			get
			{
				return this._Purch_Svc_Amt;
			}
			set
			{
				if ((this._Purch_Svc_Amt != value))
				{
					this.SendPropertyChanging();
					this._Purch_Svc_Amt = value;
					this.SendPropertyChanged("Purch_Svc_Amt");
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
					this.SendPropertyChanging();
					this._MigrationDate = value;
					this.SendPropertyChanged("MigrationDate");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Audit_Completed", DbType="Bit")]
		public System.Nullable<bool> B_Is_Audit_Completed
		{
			get
			{
				return this._B_Is_Audit_Completed;
			}
			set
			{
				if ((this._B_Is_Audit_Completed != value))
				{
					this.SendPropertyChanging();
					this._B_Is_Audit_Completed = value;
					this.SendPropertyChanged("B_Is_Audit_Completed");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SourceFrom", DbType="VarChar(50)")]
		public string SourceFrom
		{
			get
			{
				return this._SourceFrom;
			}
			set
			{
				if ((this._SourceFrom != value))
				{
					this.SendPropertyChanging();
					this._SourceFrom = value;
					this.SendPropertyChanged("SourceFrom");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AppointmentID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> AppointmentID
		{
			get
			{
				return this._AppointmentID;
			}
			set
			{
				if ((this._AppointmentID != value))
				{
					this.SendPropertyChanging();
					this._AppointmentID = value;
					this.SendPropertyChanged("AppointmentID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Status_ID", DbType="Int")]
		public System.Nullable<int> N_Status_ID
		{
			get
			{
				return this._N_Status_ID;
			}
			set
			{
				if ((this._N_Status_ID != value))
				{
					this.SendPropertyChanging();
					this._N_Status_ID = value;
					this.SendPropertyChanged("N_Status_ID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Place_Of_Service", DbType="Int")]
		public System.Nullable<int> Place_Of_Service
		{
			get
			{
				return this._Place_Of_Service;
			}
			set
			{
				if ((this._Place_Of_Service != value))
				{
					this.SendPropertyChanging();
					this._Place_Of_Service = value;
					this.SendPropertyChanged("Place_Of_Service");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Authorization_Number", DbType="VarChar(50)")]
		public string Authorization_Number
		{
			get
			{
				return this._Authorization_Number;
			}
			set
			{
				if ((this._Authorization_Number != value))
				{
					this.SendPropertyChanging();
					this._Authorization_Number = value;
					this.SendPropertyChanged("Authorization_Number");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CLIA_Number", DbType="VarChar(50)")]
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
					this.SendPropertyChanging();
					this._CLIA_Number = value;
					this.SendPropertyChanged("CLIA_Number");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Copay_Amount", DbType="Decimal(9,2)")]
		public System.Nullable<decimal> Copay_Amount
		{
			get
			{
				return this._Copay_Amount;
			}
			set
			{
				if ((this._Copay_Amount != value))
				{
					this.SendPropertyChanging();
					this._Copay_Amount = value;
					this.SendPropertyChanged("Copay_Amount");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Referring_Provide_ID", DbType="Int")]
		public System.Nullable<int> Referring_Provide_ID
		{
			get
			{
				return this._Referring_Provide_ID;
			}
			set
			{
				if ((this._Referring_Provide_ID != value))
				{
					this.SendPropertyChanging();
					this._Referring_Provide_ID = value;
					this.SendPropertyChanged("Referring_Provide_ID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Hospitalization_Date_From", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> Hospitalization_Date_From
		{
			get
			{
				return this._Hospitalization_Date_From;
			}
			set
			{
				if ((this._Hospitalization_Date_From != value))
				{
					this.SendPropertyChanging();
					this._Hospitalization_Date_From = value;
					this.SendPropertyChanged("Hospitalization_Date_From");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Hospitalization_Date_To", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> Hospitalization_Date_To
		{
			get
			{
				return this._Hospitalization_Date_To;
			}
			set
			{
				if ((this._Hospitalization_Date_To != value))
				{
					this.SendPropertyChanging();
					this._Hospitalization_Date_To = value;
					this.SendPropertyChanged("Hospitalization_Date_To");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_Type", DbType="VarChar(50)")]
		public string Insurance_Type
		{
			get
			{
				return this._Insurance_Type;
			}
			set
			{
				if ((this._Insurance_Type != value))
				{
					this.SendPropertyChanging();
					this._Insurance_Type = value;
					this.SendPropertyChanged("Insurance_Type");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_Name", DbType="VarChar(100)")]
		public string Insurance_Name
		{
			get
			{
				return this._Insurance_Name;
			}
			set
			{
				if ((this._Insurance_Name != value))
				{
					this.SendPropertyChanging();
					this._Insurance_Name = value;
					this.SendPropertyChanged("Insurance_Name");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Group_Number", DbType="VarChar(50)")]
		public string Group_Number
		{
			get
			{
				return this._Group_Number;
			}
			set
			{
				if ((this._Group_Number != value))
				{
					this.SendPropertyChanging();
					this._Group_Number = value;
					this.SendPropertyChanged("Group_Number");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy_Number", DbType="VarChar(50)")]
		public string Policy_Number
		{
			get
			{
				return this._Policy_Number;
			}
			set
			{
				if ((this._Policy_Number != value))
				{
					this.SendPropertyChanging();
					this._Policy_Number = value;
					this.SendPropertyChanged("Policy_Number");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_DOS", DbType="DateTime")]
		public System.Nullable<System.DateTime> DOS
		{
			get
			{
				return this._DOS;
			}
			set
			{
				if ((this._DOS != value))
				{
					this.SendPropertyChanging();
					this._DOS = value;
					this.SendPropertyChanged("DOS");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_Name_2", DbType="VarChar(100)")]
		public string Insurance_Name_2
		{
			get
			{
				return this._Insurance_Name_2;
			}
			set
			{
				if ((this._Insurance_Name_2 != value))
				{
					this.SendPropertyChanging();
					this._Insurance_Name_2 = value;
					this.SendPropertyChanged("Insurance_Name_2");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_Name_3", DbType="VarChar(100)")]
		public string Insurance_Name_3
		{
			get
			{
				return this._Insurance_Name_3;
			}
			set
			{
				if ((this._Insurance_Name_3 != value))
				{
					this.SendPropertyChanging();
					this._Insurance_Name_3 = value;
					this.SendPropertyChanged("Insurance_Name_3");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Group_Num_2", DbType="VarChar(50)")]
		public string Group_Num_2
		{
			get
			{
				return this._Group_Num_2;
			}
			set
			{
				if ((this._Group_Num_2 != value))
				{
					this.SendPropertyChanging();
					this._Group_Num_2 = value;
					this.SendPropertyChanged("Group_Num_2");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Group_Num_3", DbType="VarChar(50)")]
		public string Group_Num_3
		{
			get
			{
				return this._Group_Num_3;
			}
			set
			{
				if ((this._Group_Num_3 != value))
				{
					this.SendPropertyChanging();
					this._Group_Num_3 = value;
					this.SendPropertyChanged("Group_Num_3");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy_Num_2", DbType="VarChar(50)")]
		public string Policy_Num_2
		{
			get
			{
				return this._Policy_Num_2;
			}
			set
			{
				if ((this._Policy_Num_2 != value))
				{
					this.SendPropertyChanging();
					this._Policy_Num_2 = value;
					this.SendPropertyChanged("Policy_Num_2");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy_Num_3", DbType="VarChar(50)")]
		public string Policy_Num_3
		{
			get
			{
				return this._Policy_Num_3;
			}
			set
			{
				if ((this._Policy_Num_3 != value))
				{
					this.SendPropertyChanging();
					this._Policy_Num_3 = value;
					this.SendPropertyChanged("Policy_Num_3");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SubmittedBy", DbType="varchar(50)")]
		public string SubmittedBy
		{
			get
			{
				return this._SubmittedBy;
			}
			set
			{
				if ((this._SubmittedBy != value))
				{
					this.SendPropertyChanging();
					this._SubmittedBy = value;
					this.SendPropertyChanged("SubmittedBy");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_SubmissionDate", DbType="smalldatetime")]
		public System.Nullable<System.DateTime> SDT_SubmissionDate
		{
			get
			{
				return this._SDT_SubmissionDate;
			}
			set
			{
				if ((this._SDT_SubmissionDate != value))
				{
					this.SendPropertyChanging();
					this._SDT_SubmissionDate = value;
					this.SendPropertyChanged("SDT_SubmissionDate");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ReSubmittedBy", DbType="varchar(50)")]
		public string ReSubmittedBy
		{
			get
			{
				return this._ReSubmittedBy;
			}
			set
			{
				if ((this._ReSubmittedBy != value))
				{
					this.SendPropertyChanging();
					this._ReSubmittedBy = value;
					this.SendPropertyChanged("ReSubmittedBy");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_ReSubmissionDate", DbType="smalldatetime")]
		public System.Nullable<System.DateTime> SDT_ReSubmissionDate
		{
			get
			{
				return this._SDT_ReSubmissionDate;
			}
			set
			{
				if ((this._SDT_ReSubmissionDate != value))
				{
					this.SendPropertyChanging();
					this._SDT_ReSubmissionDate = value;
					this.SendPropertyChanged("SDT_ReSubmissionDate");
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

		protected virtual void SendPropertyChanged(string propertyName)
		{
			if ((this.PropertyChanged != null))
			{
				this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
			}
		}
	}
}
#pragma warning restore 1591
