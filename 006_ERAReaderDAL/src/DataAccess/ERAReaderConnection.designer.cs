#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Patient_Visit")]
	public partial class tbl_Patient_Visit : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _ID;
		
		private System.Nullable<System.DateTime> _TransactionDate;
		
		private string _TransactionType;
		
		private string _TransactionCode;
		
		private string _AssignedLocation;
		
		private System.Nullable<decimal> _RenderingProviderId;
		
		private System.Nullable<decimal> _PatientID;
		
    #region Extensibility Method Definitions
    partial void OnLoaded();
    partial void OnValidate(System.Data.Linq.ChangeAction action);
    partial void OnCreated();
    partial void OnIDChanging(decimal value);
    partial void OnIDChanged();
    partial void OnTransactionDateChanging(System.Nullable<System.DateTime> value);
    partial void OnTransactionDateChanged();
    partial void OnTransactionTypeChanging(string value);
    partial void OnTransactionTypeChanged();
    partial void OnTransactionCodeChanging(string value);
    partial void OnTransactionCodeChanged();
    partial void OnAssignedLocationChanging(string value);
    partial void OnAssignedLocationChanged();
    partial void OnRenderingProviderIdChanging(System.Nullable<decimal> value);
    partial void OnRenderingProviderIdChanged();
    partial void OnPatientIDChanging(System.Nullable<decimal> value);
    partial void OnPatientIDChanged();
    #endregion
		
		public tbl_Patient_Visit()
		{
			OnCreated();
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal ID
		{
			get
			{
				return this._ID;
			}
			set
			{
				if ((this._ID != value))
				{
					this.OnIDChanging(value);
					this.SendPropertyChanging();
					this._ID = value;
					this.SendPropertyChanged("ID");
					this.OnIDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_TransactionDate", DbType="DateTime")]
		public System.Nullable<System.DateTime> TransactionDate
		{
			get
			{
				return this._TransactionDate;
			}
			set
			{
				if ((this._TransactionDate != value))
				{
					this.OnTransactionDateChanging(value);
					this.SendPropertyChanging();
					this._TransactionDate = value;
					this.SendPropertyChanged("TransactionDate");
					this.OnTransactionDateChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_TransactionType", DbType="VarChar(10)")]
		public string TransactionType
		{
			get
			{
				return this._TransactionType;
			}
			set
			{
				if ((this._TransactionType != value))
				{
					this.OnTransactionTypeChanging(value);
					this.SendPropertyChanging();
					this._TransactionType = value;
					this.SendPropertyChanged("TransactionType");
					this.OnTransactionTypeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_TransactionCode", DbType="VarChar(50)")]
		public string TransactionCode
		{
			get
			{
				return this._TransactionCode;
			}
			set
			{
				if ((this._TransactionCode != value))
				{
					this.OnTransactionCodeChanging(value);
					this.SendPropertyChanging();
					this._TransactionCode = value;
					this.SendPropertyChanged("TransactionCode");
					this.OnTransactionCodeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AssignedLocation", DbType="VarChar(500)")]
		public string AssignedLocation
		{
			get
			{
				return this._AssignedLocation;
			}
			set
			{
				if ((this._AssignedLocation != value))
				{
					this.OnAssignedLocationChanging(value);
					this.SendPropertyChanging();
					this._AssignedLocation = value;
					this.SendPropertyChanged("AssignedLocation");
					this.OnAssignedLocationChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_RenderingProviderId", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> RenderingProviderId
		{
			get
			{
				return this._RenderingProviderId;
			}
			set
			{
				if ((this._RenderingProviderId != value))
				{
					this.OnRenderingProviderIdChanging(value);
					this.SendPropertyChanging();
					this._RenderingProviderId = value;
					this.SendPropertyChanged("RenderingProviderId");
					this.OnRenderingProviderIdChanged();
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
					this.OnPatientIDChanging(value);
					this.SendPropertyChanging();
					this._PatientID = value;
					this.SendPropertyChanged("PatientID");
					this.OnPatientIDChanged();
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

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_PatientHL7Status")]
	public partial class tbl_PatientHL7Status : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _ID;
		
		private System.Nullable<decimal> _ClientID;
		
		private System.Nullable<decimal> _PatientID;
		
		private System.Nullable<System.DateTime> _LastRequestTime;
		
		private string _LastModifiedFile;
		
		private System.Nullable<System.Guid> _ControlMessageId;
		
		private System.Nullable<System.DateTime> _LastSuccessTime;
		
		private System.Nullable<System.DateTime> _LastModifiedDate;
		
    #region Extensibility Method Definitions
    partial void OnLoaded();
    partial void OnValidate(System.Data.Linq.ChangeAction action);
    partial void OnCreated();
    partial void OnIDChanging(decimal value);
    partial void OnIDChanged();
    partial void OnClientIDChanging(System.Nullable<decimal> value);
    partial void OnClientIDChanged();
    partial void OnPatientIDChanging(System.Nullable<decimal> value);
    partial void OnPatientIDChanged();
    partial void OnLastRequestTimeChanging(System.Nullable<System.DateTime> value);
    partial void OnLastRequestTimeChanged();
    partial void OnLastModifiedFileChanging(string value);
    partial void OnLastModifiedFileChanged();
    partial void OnControlMessageIdChanging(System.Nullable<System.Guid> value);
    partial void OnControlMessageIdChanged();
    partial void OnLastSuccessTimeChanging(System.Nullable<System.DateTime> value);
    partial void OnLastSuccessTimeChanged();
    partial void OnLastModifiedDateChanging(System.Nullable<System.DateTime> value);
    partial void OnLastModifiedDateChanged();
    #endregion
		
		public tbl_PatientHL7Status()
		{
			OnCreated();
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal ID
		{
			get
			{
				return this._ID;
			}
			set
			{
				if ((this._ID != value))
				{
					this.OnIDChanging(value);
					this.SendPropertyChanging();
					this._ID = value;
					this.SendPropertyChanged("ID");
					this.OnIDChanged();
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
					this.OnPatientIDChanging(value);
					this.SendPropertyChanging();
					this._PatientID = value;
					this.SendPropertyChanged("PatientID");
					this.OnPatientIDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_LastRequestTime", DbType="DateTime")]
		public System.Nullable<System.DateTime> LastRequestTime
		{
			get
			{
				return this._LastRequestTime;
			}
			set
			{
				if ((this._LastRequestTime != value))
				{
					this.OnLastRequestTimeChanging(value);
					this.SendPropertyChanging();
					this._LastRequestTime = value;
					this.SendPropertyChanged("LastRequestTime");
					this.OnLastRequestTimeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_LastModifiedFile", DbType="VarChar(MAX)")]
		public string LastModifiedFile
		{
			get
			{
				return this._LastModifiedFile;
			}
			set
			{
				if ((this._LastModifiedFile != value))
				{
					this.OnLastModifiedFileChanging(value);
					this.SendPropertyChanging();
					this._LastModifiedFile = value;
					this.SendPropertyChanged("LastModifiedFile");
					this.OnLastModifiedFileChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ControlMessageId", DbType="UniqueIdentifier")]
		public System.Nullable<System.Guid> ControlMessageId
		{
			get
			{
				return this._ControlMessageId;
			}
			set
			{
				if ((this._ControlMessageId != value))
				{
					this.OnControlMessageIdChanging(value);
					this.SendPropertyChanging();
					this._ControlMessageId = value;
					this.SendPropertyChanged("ControlMessageId");
					this.OnControlMessageIdChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_LastSuccessTime", DbType="DateTime")]
		public System.Nullable<System.DateTime> LastSuccessTime
		{
			get
			{
				return this._LastSuccessTime;
			}
			set
			{
				if ((this._LastSuccessTime != value))
				{
					this.OnLastSuccessTimeChanging(value);
					this.SendPropertyChanging();
					this._LastSuccessTime = value;
					this.SendPropertyChanged("LastSuccessTime");
					this.OnLastSuccessTimeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_LastModifiedDate", DbType="DateTime")]
		public System.Nullable<System.DateTime> LastModifiedDate
		{
			get
			{
				return this._LastModifiedDate;
			}
			set
			{
				if ((this._LastModifiedDate != value))
				{
					this.OnLastModifiedDateChanging(value);
					this.SendPropertyChanging();
					this._LastModifiedDate = value;
					this.SendPropertyChanged("LastModifiedDate");
					this.OnLastModifiedDateChanged();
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

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_PatientPaymentDetails")]
	public partial class tbl_PatientPaymentDetail : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _PaymentDetailID;
		
		private System.Nullable<decimal> _PatientID;
		
		private System.Nullable<decimal> _OutstandingAmount;
		
		private System.Nullable<decimal> _TotalPaidAmount;
		
		private System.Nullable<decimal> _CashAmount;
		
		private System.Nullable<decimal> _ChequeAmount;
		
		private string _ChequeNumber;
		
		private System.Nullable<decimal> _CardAmount;
		
		private string _CardTransactionNumber;
		
		private string _Comments;
		
		private System.Nullable<System.DateTime> _PaymentDate;
		
		private System.Nullable<System.DateTime> _Created_On;
		
		private System.Nullable<System.DateTime> _Modified_On;
		
		private string _Created_By;
		
		private string _Modified_By;
		
		private System.Nullable<decimal> _AppointmentID;
		
		private System.Nullable<decimal> _Waived;
		
    #region Extensibility Method Definitions
    partial void OnLoaded();
    partial void OnValidate(System.Data.Linq.ChangeAction action);
    partial void OnCreated();
    partial void OnPaymentDetailIDChanging(decimal value);
    partial void OnPaymentDetailIDChanged();
    partial void OnPatientIDChanging(System.Nullable<decimal> value);
    partial void OnPatientIDChanged();
    partial void OnOutstandingAmountChanging(System.Nullable<decimal> value);
    partial void OnOutstandingAmountChanged();
    partial void OnTotalPaidAmountChanging(System.Nullable<decimal> value);
    partial void OnTotalPaidAmountChanged();
    partial void OnCashAmountChanging(System.Nullable<decimal> value);
    partial void OnCashAmountChanged();
    partial void OnChequeAmountChanging(System.Nullable<decimal> value);
    partial void OnChequeAmountChanged();
    partial void OnChequeNumberChanging(string value);
    partial void OnChequeNumberChanged();
    partial void OnCardAmountChanging(System.Nullable<decimal> value);
    partial void OnCardAmountChanged();
    partial void OnCardTransactionNumberChanging(string value);
    partial void OnCardTransactionNumberChanged();
    partial void OnCommentsChanging(string value);
    partial void OnCommentsChanged();
    partial void OnPaymentDateChanging(System.Nullable<System.DateTime> value);
    partial void OnPaymentDateChanged();
    partial void OnCreated_OnChanging(System.Nullable<System.DateTime> value);
    partial void OnCreated_OnChanged();
    partial void OnModified_OnChanging(System.Nullable<System.DateTime> value);
    partial void OnModified_OnChanged();
    partial void OnCreated_ByChanging(string value);
    partial void OnCreated_ByChanged();
    partial void OnModified_ByChanging(string value);
    partial void OnModified_ByChanged();
    partial void OnAppointmentIDChanging(System.Nullable<decimal> value);
    partial void OnAppointmentIDChanged();
    partial void OnWaivedChanging(System.Nullable<decimal> value);
    partial void OnWaivedChanged();
    #endregion
		
		public tbl_PatientPaymentDetail()
		{
			OnCreated();
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PaymentDetailID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal PaymentDetailID
		{
			get
			{
				return this._PaymentDetailID;
			}
			set
			{
				if ((this._PaymentDetailID != value))
				{
					this.OnPaymentDetailIDChanging(value);
					this.SendPropertyChanging();
					this._PaymentDetailID = value;
					this.SendPropertyChanged("PaymentDetailID");
					this.OnPaymentDetailIDChanged();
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
					this.OnPatientIDChanging(value);
					this.SendPropertyChanging();
					this._PatientID = value;
					this.SendPropertyChanged("PatientID");
					this.OnPatientIDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_OutstandingAmount", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> OutstandingAmount
		{
			get
			{
				return this._OutstandingAmount;
			}
			set
			{
				if ((this._OutstandingAmount != value))
				{
					this.OnOutstandingAmountChanging(value);
					this.SendPropertyChanging();
					this._OutstandingAmount = value;
					this.SendPropertyChanged("OutstandingAmount");
					this.OnOutstandingAmountChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_TotalPaidAmount", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> TotalPaidAmount
		{
			get
			{
				return this._TotalPaidAmount;
			}
			set
			{
				if ((this._TotalPaidAmount != value))
				{
					this.OnTotalPaidAmountChanging(value);
					this.SendPropertyChanging();
					this._TotalPaidAmount = value;
					this.SendPropertyChanged("TotalPaidAmount");
					this.OnTotalPaidAmountChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CashAmount", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> CashAmount
		{
			get
			{
				return this._CashAmount;
			}
			set
			{
				if ((this._CashAmount != value))
				{
					this.OnCashAmountChanging(value);
					this.SendPropertyChanging();
					this._CashAmount = value;
					this.SendPropertyChanged("CashAmount");
					this.OnCashAmountChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ChequeAmount", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> ChequeAmount
		{
			get
			{
				return this._ChequeAmount;
			}
			set
			{
				if ((this._ChequeAmount != value))
				{
					this.OnChequeAmountChanging(value);
					this.SendPropertyChanging();
					this._ChequeAmount = value;
					this.SendPropertyChanged("ChequeAmount");
					this.OnChequeAmountChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ChequeNumber", DbType="VarChar(50)")]
		public string ChequeNumber
		{
			get
			{
				return this._ChequeNumber;
			}
			set
			{
				if ((this._ChequeNumber != value))
				{
					this.OnChequeNumberChanging(value);
					this.SendPropertyChanging();
					this._ChequeNumber = value;
					this.SendPropertyChanged("ChequeNumber");
					this.OnChequeNumberChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CardAmount", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> CardAmount
		{
			get
			{
				return this._CardAmount;
			}
			set
			{
				if ((this._CardAmount != value))
				{
					this.OnCardAmountChanging(value);
					this.SendPropertyChanging();
					this._CardAmount = value;
					this.SendPropertyChanged("CardAmount");
					this.OnCardAmountChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CardTransactionNumber", DbType="VarChar(50)")]
		public string CardTransactionNumber
		{
			get
			{
				return this._CardTransactionNumber;
			}
			set
			{
				if ((this._CardTransactionNumber != value))
				{
					this.OnCardTransactionNumberChanging(value);
					this.SendPropertyChanging();
					this._CardTransactionNumber = value;
					this.SendPropertyChanged("CardTransactionNumber");
					this.OnCardTransactionNumberChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Comments", DbType="VarChar(500)")]
		public string Comments
		{
			get
			{
				return this._Comments;
			}
			set
			{
				if ((this._Comments != value))
				{
					this.OnCommentsChanging(value);
					this.SendPropertyChanging();
					this._Comments = value;
					this.SendPropertyChanged("Comments");
					this.OnCommentsChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PaymentDate", DbType="DateTime")]
		public System.Nullable<System.DateTime> PaymentDate
		{
			get
			{
				return this._PaymentDate;
			}
			set
			{
				if ((this._PaymentDate != value))
				{
					this.OnPaymentDateChanging(value);
					this.SendPropertyChanging();
					this._PaymentDate = value;
					this.SendPropertyChanged("PaymentDate");
					this.OnPaymentDateChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Created_On", DbType="DateTime")]
		public System.Nullable<System.DateTime> Created_On
		{
			get
			{
				return this._Created_On;
			}
			set
			{
				if ((this._Created_On != value))
				{
					this.OnCreated_OnChanging(value);
					this.SendPropertyChanging();
					this._Created_On = value;
					this.SendPropertyChanged("Created_On");
					this.OnCreated_OnChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Modified_On", DbType="DateTime")]
		public System.Nullable<System.DateTime> Modified_On
		{
			get
			{
				return this._Modified_On;
			}
			set
			{
				if ((this._Modified_On != value))
				{
					this.OnModified_OnChanging(value);
					this.SendPropertyChanging();
					this._Modified_On = value;
					this.SendPropertyChanged("Modified_On");
					this.OnModified_OnChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Created_By", DbType="VarChar(50)")]
		public string Created_By
		{
			get
			{
				return this._Created_By;
			}
			set
			{
				if ((this._Created_By != value))
				{
					this.OnCreated_ByChanging(value);
					this.SendPropertyChanging();
					this._Created_By = value;
					this.SendPropertyChanged("Created_By");
					this.OnCreated_ByChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Modified_By", DbType="VarChar(50)")]
		public string Modified_By
		{
			get
			{
				return this._Modified_By;
			}
			set
			{
				if ((this._Modified_By != value))
				{
					this.OnModified_ByChanging(value);
					this.SendPropertyChanging();
					this._Modified_By = value;
					this.SendPropertyChanged("Modified_By");
					this.OnModified_ByChanged();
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
					this.OnAppointmentIDChanging(value);
					this.SendPropertyChanging();
					this._AppointmentID = value;
					this.SendPropertyChanged("AppointmentID");
					this.OnAppointmentIDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Waived", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> Waived
		{
			get
			{
				return this._Waived;
			}
			set
			{
				if ((this._Waived != value))
				{
					this.OnWaivedChanging(value);
					this.SendPropertyChanging();
					this._Waived = value;
					this.SendPropertyChanged("Waived");
					this.OnWaivedChanged();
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

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Practice_Type")]
	public partial class tbl_Practice_Type
	{
		
		private decimal _N_Pr_ID;
		
		private string _VC_Pr_Code;
		
		private string _VC_Pr_Type;
		
		public tbl_Practice_Type()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Pr_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_Pr_ID
		{
			get
			{
				return this._N_Pr_ID;
			}
			set
			{
				if ((this._N_Pr_ID != value))
				{
					this._N_Pr_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Pr_Code", DbType="VarChar(50)")]
		public string VC_Pr_Code
		{
			get
			{
				return this._VC_Pr_Code;
			}
			set
			{
				if ((this._VC_Pr_Code != value))
				{
					this._VC_Pr_Code = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Pr_Type", DbType="VarChar(100)")]
		public string VC_Pr_Type
		{
			get
			{
				return this._VC_Pr_Type;
			}
			set
			{
				if ((this._VC_Pr_Type != value))
				{
					this._VC_Pr_Type = value;
				}
			}
		}
	}

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Provider_Code")]
	public partial class tbl_Provider_Code
	{
		
		private decimal _N_PRO_ID;
		
		private string _VC_Code;
		
		private string _VC_Name;
		
		public tbl_Provider_Code()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_PRO_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_PRO_ID
		{
			get
			{
				return this._N_PRO_ID;
			}
			set
			{
				if ((this._N_PRO_ID != value))
				{
					this._N_PRO_ID = value;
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Name", DbType="VarChar(50)")]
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
					this._VC_Name = value;
				}
			}
		}
	}

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Question_Master")]
	public partial class tbl_Question_Master
	{
		
		private decimal _N_QID;
		
		private string _VC_Question;
		
		private System.Nullable<bool> _B_Is_Deleted;
		
		public tbl_Question_Master()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_QID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_QID
		{
			get
			{
				return this._N_QID;
			}
			set
			{
				if ((this._N_QID != value))
				{
					this._N_QID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Question", DbType="VarChar(100)")]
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
	}
}
#pragma warning restore 1591
