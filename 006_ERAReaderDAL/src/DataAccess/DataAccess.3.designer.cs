#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Emdeon_ClaimDetail_ErrorLog")]
	public partial class tbl_Emdeon_ClaimDetail_ErrorLog : INotifyPropertyChanging, INotifyPropertyChanged
	{
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_ClaimDet_Idf;
		
		private decimal _N_Id;
		
		private string _VC_Error;
		
		private string _VC_LoggedBy;
		
		private string _VC_ReportType;
		
		#region Extensibility Method Definitions
		partial void OnCreated();
		partial void OnN_ClaimDet_IdfChanging(decimal value);
		partial void OnN_ClaimDet_IdfChanged();
		partial void OnN_IdChanging(decimal value);
		partial void OnN_IdChanged();
		partial void OnVC_ErrorChanging(string value);
		partial void OnVC_ErrorChanged();
		partial void OnVC_LoggedByChanging(string value);
		partial void OnVC_LoggedByChanged();
		partial void OnVC_ReportTypeChanging(string value);
		partial void OnVC_ReportTypeChanged();
		#endregion
		
		public tbl_Emdeon_ClaimDetail_ErrorLog()
		{
			OnCreated();
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_ClaimDet_Idf", DbType="Decimal(18,0) NOT NULL")]
		public decimal N_ClaimDet_Idf
		{
			get
			{
				return this._N_ClaimDet_Idf;
			}
			set
			{
				if ((this._N_ClaimDet_Idf != value))
				{
					this.OnN_ClaimDet_IdfChanging(value);
					this.SendPropertyChanging();
					this._N_ClaimDet_Idf = value;
					this.SendPropertyChanged("N_ClaimDet_Idf");
					this.OnN_ClaimDet_IdfChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Id", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_Id
		{
			get
			{
				return this._N_Id;
			}
			set
			{
				if ((this._N_Id != value))
				{
					this.OnN_IdChanging(value);
					this.SendPropertyChanging();
					this._N_Id = value;
					this.SendPropertyChanged("N_Id");
					this.OnN_IdChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Error", DbType="VarChar(500)")]
		public string VC_Error
		{
			get
			{
				return this._VC_Error;
			}
			set
			{
				if ((this._VC_Error != value))
				{
					this.OnVC_ErrorChanging(value);
					this.SendPropertyChanging();
					this._VC_Error = value;
					this.SendPropertyChanged("VC_Error");
					this.OnVC_ErrorChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_LoggedBy", DbType="VarChar(100)")]
		public string VC_LoggedBy
		{
			get
			{
				return this._VC_LoggedBy;
			}
			set
			{
				if ((this._VC_LoggedBy != value))
				{
					this.OnVC_LoggedByChanging(value);
					this.SendPropertyChanging();
					this._VC_LoggedBy = value;
					this.SendPropertyChanged("VC_LoggedBy");
					this.OnVC_LoggedByChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_ReportType", DbType="VarChar(20)")]
		public string VC_ReportType
		{
			get
			{
				return this._VC_ReportType;
			}
			set
			{
				if ((this._VC_ReportType != value))
				{
					this.OnVC_ReportTypeChanging(value);
					this.SendPropertyChanging();
					this._VC_ReportType = value;
					this.SendPropertyChanged("VC_ReportType");
					this.OnVC_ReportTypeChanged();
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
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Emdeon_ERA_ClaimService_Transactions")]
	public partial class tbl_Emdeon_ERA_ClaimService_Transaction : INotifyPropertyChanging, INotifyPropertyChanged
	{
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_Trn_Id;
		
		private System.Nullable<decimal> _N_Service_Idf;
		
		private string _VC_Type;
		
		private string _VC_Group_Code;
		
		private string _VC_Reason_Code;
		
		private System.Nullable<decimal> _Amount;
		
		#region Extensibility Method Definitions
		partial void OnCreated();
		partial void OnN_Trn_IdChanging(decimal value);
		partial void OnN_Trn_IdChanged();
		partial void OnN_Service_IdfChanging(System.Nullable<decimal> value);
		partial void OnN_Service_IdfChanged();
		partial void OnVC_TypeChanging(string value);
		partial void OnVC_TypeChanged();
		partial void OnVC_Group_CodeChanging(string value);
		partial void OnVC_Group_CodeChanged();
		partial void OnVC_Reason_CodeChanging(string value);
		partial void OnVC_Reason_CodeChanged();
		partial void OnAmountChanging(System.Nullable<decimal> value);
		partial void OnAmountChanged();
		#endregion
		
		public tbl_Emdeon_ERA_ClaimService_Transaction()
		{
			OnCreated();
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Trn_Id", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_Trn_Id
		{
			get
			{
				return this._N_Trn_Id;
			}
			set
			{
				if ((this._N_Trn_Id != value))
				{
					this.OnN_Trn_IdChanging(value);
					this.SendPropertyChanging();
					this._N_Trn_Id = value;
					this.SendPropertyChanged("N_Trn_Id");
					this.OnN_Trn_IdChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Service_Idf", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Service_Idf
		{
			get
			{
				return this._N_Service_Idf;
			}
			set
			{
				if ((this._N_Service_Idf != value))
				{
					this.OnN_Service_IdfChanging(value);
					this.SendPropertyChanging();
					this._N_Service_Idf = value;
					this.SendPropertyChanged("N_Service_Idf");
					this.OnN_Service_IdfChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Type", DbType="VarChar(10)")]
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
					this.OnVC_TypeChanging(value);
					this.SendPropertyChanging();
					this._VC_Type = value;
					this.SendPropertyChanged("VC_Type");
					this.OnVC_TypeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Group_Code", DbType="VarChar(5)")]
		public string VC_Group_Code
		{
			get
			{
				return this._VC_Group_Code;
			}
			set
			{
				if ((this._VC_Group_Code != value))
				{
					this.OnVC_Group_CodeChanging(value);
					this.SendPropertyChanging();
					this._VC_Group_Code = value;
					this.SendPropertyChanged("VC_Group_Code");
					this.OnVC_Group_CodeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Reason_Code", DbType="VarChar(10)")]
		public string VC_Reason_Code
		{
			get
			{
				return this._VC_Reason_Code;
			}
			set
			{
				if ((this._VC_Reason_Code != value))
				{
					this.OnVC_Reason_CodeChanging(value);
					this.SendPropertyChanging();
					this._VC_Reason_Code = value;
					this.SendPropertyChanged("VC_Reason_Code");
					this.OnVC_Reason_CodeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Amount", DbType="Decimal(18,2)")]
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
					this.OnAmountChanging(value);
					this.SendPropertyChanging();
					this._Amount = value;
					this.SendPropertyChanged("Amount");
					this.OnAmountChanged();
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
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Emdeon_ERA_ClaimService_HC_Remarks")]
	public partial class tbl_Emdeon_ERA_ClaimService_HC_Remark : INotifyPropertyChanging, INotifyPropertyChanged
	{
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_ID;
		
		private System.Nullable<decimal> _N_Service_Idf;
		
		private string _VC_Remark_Code;
		
		#region Extensibility Method Definitions
		partial void OnCreated();
		partial void OnN_IDChanging(decimal value);
		partial void OnN_IDChanged();
		partial void OnN_Service_IdfChanging(System.Nullable<decimal> value);
		partial void OnN_Service_IdfChanged();
		partial void OnVC_Remark_CodeChanging(string value);
		partial void OnVC_Remark_CodeChanged();
		#endregion
		
		public tbl_Emdeon_ERA_ClaimService_HC_Remark()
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
					this.OnN_IDChanging(value);
					this.SendPropertyChanging();
					this._N_ID = value;
					this.SendPropertyChanged("N_ID");
					this.OnN_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Service_Idf", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Service_Idf
		{
			get
			{
				return this._N_Service_Idf;
			}
			set
			{
				if ((this._N_Service_Idf != value))
				{
					this.OnN_Service_IdfChanging(value);
					this.SendPropertyChanging();
					this._N_Service_Idf = value;
					this.SendPropertyChanged("N_Service_Idf");
					this.OnN_Service_IdfChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Remark_Code", DbType="VarChar(10)")]
		public string VC_Remark_Code
		{
			get
			{
				return this._VC_Remark_Code;
			}
			set
			{
				if ((this._VC_Remark_Code != value))
				{
					this.OnVC_Remark_CodeChanging(value);
					this.SendPropertyChanging();
					this._VC_Remark_Code = value;
					this.SendPropertyChanged("VC_Remark_Code");
					this.OnVC_Remark_CodeChanged();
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
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Remittance_Advice_Remark_Codes")]
	public partial class tbl_Remittance_Advice_Remark_Code : INotifyPropertyChanging, INotifyPropertyChanged
	{
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_Id;
		
		private string _Code;
		
		private string _Description;
		
		private System.Nullable<bool> _B_Is_Deleted;
		
		private System.Nullable<bool> _B_Is_Active;
		
		#region Extensibility Method Definitions
		partial void OnCreated();
		partial void OnN_IdChanging(decimal value);
		partial void OnN_IdChanged();
		partial void OnCodeChanging(string value);
		partial void OnCodeChanged();
		partial void OnDescriptionChanging(string value);
		partial void OnDescriptionChanged();
		partial void OnB_Is_DeletedChanging(System.Nullable<bool> value);
		partial void OnB_Is_DeletedChanged();
		partial void OnB_Is_ActiveChanging(System.Nullable<bool> value);
		partial void OnB_Is_ActiveChanged();
		#endregion
		
		public tbl_Remittance_Advice_Remark_Code()
		{
			OnCreated();
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Id", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_Id
		{
			get
			{
				return this._N_Id;
			}
			set
			{
				if ((this._N_Id != value))
				{
					this.OnN_IdChanging(value);
					this.SendPropertyChanging();
					this._N_Id = value;
					this.SendPropertyChanged("N_Id");
					this.OnN_IdChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Code", DbType="VarChar(10)")]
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Description", DbType="VarChar(1000)")]
		public string Description
		{
			get
			{
				return this._Description;
			}
			set
			{
				if ((this._Description != value))
				{
					this.OnDescriptionChanging(value);
					this.SendPropertyChanging();
					this._Description = value;
					this.SendPropertyChanged("Description");
					this.OnDescriptionChanged();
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
					this.SendPropertyChanging();
					this._B_Is_Deleted = value;
					this.SendPropertyChanged("B_Is_Deleted");
					this.OnB_Is_DeletedChanged();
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
					this.OnB_Is_ActiveChanging(value);
					this.SendPropertyChanging();
					this._B_Is_Active = value;
					this.SendPropertyChanged("B_Is_Active");
					this.OnB_Is_ActiveChanged();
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
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Adjustment_Reason_Codes")]
	public partial class tbl_Adjustment_Reason_Code : INotifyPropertyChanging, INotifyPropertyChanged
	{
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_Id;
		
		private string _Code;
		
		private string _Description;
		
		private System.Nullable<bool> _B_Is_Deleted;
		
		private System.Nullable<bool> _B_Is_Active;
		
		#region Extensibility Method Definitions
		partial void OnCreated();
		partial void OnN_IdChanging(decimal value);
		partial void OnN_IdChanged();
		partial void OnCodeChanging(string value);
		partial void OnCodeChanged();
		partial void OnDescriptionChanging(string value);
		partial void OnDescriptionChanged();
		partial void OnB_Is_DeletedChanging(System.Nullable<bool> value);
		partial void OnB_Is_DeletedChanged();
		partial void OnB_Is_ActiveChanging(System.Nullable<bool> value);
		partial void OnB_Is_ActiveChanged();
		#endregion
		
		public tbl_Adjustment_Reason_Code()
		{
			OnCreated();
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Id", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_Id
		{
			get
			{
				return this._N_Id;
			}
			set
			{
				if ((this._N_Id != value))
				{
					this.OnN_IdChanging(value);
					this.SendPropertyChanging();
					this._N_Id = value;
					this.SendPropertyChanged("N_Id");
					this.OnN_IdChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Code", DbType="VarChar(10)")]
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Description", DbType="VarChar(1000)")]
		public string Description
		{
			get
			{
				return this._Description;
			}
			set
			{
				if ((this._Description != value))
				{
					this.OnDescriptionChanging(value);
					this.SendPropertyChanging();
					this._Description = value;
					this.SendPropertyChanged("Description");
					this.OnDescriptionChanged();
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
					this.SendPropertyChanging();
					this._B_Is_Deleted = value;
					this.SendPropertyChanged("B_Is_Deleted");
					this.OnB_Is_DeletedChanged();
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
					this.OnB_Is_ActiveChanging(value);
					this.SendPropertyChanging();
					this._B_Is_Active = value;
					this.SendPropertyChanged("B_Is_Active");
					this.OnB_Is_ActiveChanged();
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
