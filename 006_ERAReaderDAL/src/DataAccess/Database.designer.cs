namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Collections.Generic;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Service_Master")]
	public class tbl_Service_Master
	{
		
		private decimal _N_Service_ID;
		
		private string _VC_Service_Code;
		
		private string _VC_Service_Type;

        public tbl_Service_Master()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Service_ID", DbType="Decimal(18,0) NOT NULL")]
		public decimal N_Service_ID
		{
			get
			{
				return this._N_Service_ID;
			}
			set
			{
				if ((this._N_Service_ID != value))
				{
					this._N_Service_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Service_Code", DbType="VarChar(50)")]
		public string VC_Service_Code
		{
			get
			{
				return this._VC_Service_Code;
			}
			set
			{
				if ((this._VC_Service_Code != value))
				{
					this._VC_Service_Code = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Service_Type", DbType="VarChar(100)")]
		public string VC_Service_Type
		{
			get
			{
				return this._VC_Service_Type;
			}
			set
			{
				if ((this._VC_Service_Type != value))
				{
					this._VC_Service_Type = value;
				}
			}
		}
	}
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Session_Master")]
	public class tbl_Session_Master
	{
		
		private decimal _N_ID;
		
		private string _VC_Session_ID;
		
		private string _VC_Session_UID;

        public tbl_Session_Master()
		{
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
					this._N_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Session_ID", DbType="VarChar(200)")]
		public string VC_Session_ID
		{
			get
			{
				return this._VC_Session_ID;
			}
			set
			{
				if ((this._VC_Session_ID != value))
				{
					this._VC_Session_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Session_UID", DbType="VarChar(50)")]
		public string VC_Session_UID
		{
			get
			{
				return this._VC_Session_UID;
			}
			set
			{
				if ((this._VC_Session_UID != value))
				{
					this._VC_Session_UID = value;
				}
			}
		}
	}
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Specialty_Type")]
	public class tbl_Specialty_Type
	{
		
		private decimal _N_Sp_ID;
		
		private string _VC_Sp_Code;
		
		private string _VC_Sp_Type;
		
		private string _VC_Sp_TX_Code;

        public tbl_Specialty_Type()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Sp_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_Sp_ID
		{
			get
			{
				return this._N_Sp_ID;
			}
			set
			{
				if ((this._N_Sp_ID != value))
				{
					this._N_Sp_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Sp_Code", DbType="VarChar(50)")]
		public string VC_Sp_Code
		{
			get
			{
				return this._VC_Sp_Code;
			}
			set
			{
				if ((this._VC_Sp_Code != value))
				{
					this._VC_Sp_Code = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Sp_Type", DbType="VarChar(200)")]
		public string VC_Sp_Type
		{
			get
			{
				return this._VC_Sp_Type;
			}
			set
			{
				if ((this._VC_Sp_Type != value))
				{
					this._VC_Sp_Type = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Sp_TX_Code", DbType="VarChar(50)")]
		public string VC_Sp_TX_Code
		{
			get
			{
				return this._VC_Sp_TX_Code;
			}
			set
			{
				if ((this._VC_Sp_TX_Code != value))
				{
					this._VC_Sp_TX_Code = value;
				}
			}
		}
	}
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_SubWorkOrder")]
	public class tbl_SubWorkOrder : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _SubWorkOrderID;
		
		private System.Nullable<decimal> _WorkOrderID;
		
		private System.Nullable<System.DateTime> _DateOfService;
		
		private int _ClaimsEntered;
		
		private System.Nullable<decimal> _EnteredBy;
		
		private System.Nullable<System.DateTime> _EnteredOn;
		
		private int _ErrorCount;
		
		private int _AuditCount;
		
		private System.Nullable<decimal> _AuditedBy;
		
		private System.Nullable<System.DateTime> _AuditDate;
		
		private int _AuditErrorCount;
		
		private int _AuditErrorHold;
		
		private int _EDITransmitted;
		
		private System.Nullable<System.DateTime> _EDITransmissionDate;
		
		private System.Nullable<decimal> _EDITransmittedBy;
		
		private string _EDISessionNumber;
		
		private int _PaperTransmitted;
		
		private System.Nullable<System.DateTime> _PaperTransmissionDate;
		
		private System.Nullable<decimal> _PaperTransmittedBy;
		
		private string _PaperSessionNumber;
		
		private System.Nullable<System.DateTime> _Created_On;
		
		private System.Nullable<System.DateTime> _Modified_On;
		
		private System.Nullable<decimal> _Created_By;
		
		private System.Nullable<decimal> _Modified_By;
		
		private System.Nullable<bool> _IsClaimCompleted;
		
		private System.Nullable<bool> _IsAuditCompleted;
		
		private System.Nullable<bool> _IsTransmissionCompleted;
		
		private PropertyChangingEventHandler _propertyChanging;
		
		private PropertyChangedEventHandler _propertyChanged;

        public tbl_SubWorkOrder()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SubWorkOrderID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal SubWorkOrderID
		{
			get
			{
				return this._SubWorkOrderID;
			}
			set
			{
				if ((this._SubWorkOrderID != value))
				{
					this.SendPropertyChanging();
					this._SubWorkOrderID = value;
					this.SendPropertyChanged("SubWorkOrderID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_WorkOrderID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> WorkOrderID
		{
			get
			{
				return this._WorkOrderID;
			}
			set
			{
				if ((this._WorkOrderID != value))
				{
					this.SendPropertyChanging();
					this._WorkOrderID = value;
					this.SendPropertyChanged("WorkOrderID");
				}
			}
		}

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_DateOfService", DbType = "DateTime")]
        public System.Nullable<System.DateTime> DateOfService
        {
            get
            {
                return this._DateOfService;
            }
            set
            {
                if ((this._DateOfService != value))
                {
                    this.SendPropertyChanging();
                    this._DateOfService = value;
                    this.SendPropertyChanged("DateOfService");
                }
            }
        }
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ClaimsEntered", DbType="Int NOT NULL")]
		public int ClaimsEntered
		{
			get
			{
				return this._ClaimsEntered;
			}
			set
			{
				if ((this._ClaimsEntered != value))
				{
					this.SendPropertyChanging();
					this._ClaimsEntered = value;
					this.SendPropertyChanged("ClaimsEntered");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EnteredBy", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> EnteredBy
		{
			get
			{
				return this._EnteredBy;
			}
			set
			{
				if ((this._EnteredBy != value))
				{
					this.SendPropertyChanging();
					this._EnteredBy = value;
					this.SendPropertyChanged("EnteredBy");
				}
			}
		}

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_EnteredOn", DbType = "DateTime")]
        public System.Nullable<System.DateTime> EnteredOn
        {
            get
            {
                return this._EnteredOn;
            }
            set
            {
                if ((this._EnteredOn != value))
                {
                    this.SendPropertyChanging();
                    this._EnteredOn = value;
                    this.SendPropertyChanged("EnteredOn");
                }
            }
        }
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ErrorCount", DbType="Int NOT NULL")]
		public int ErrorCount
		{
			get
			{
				return this._ErrorCount;
			}
			set
			{
				if ((this._ErrorCount != value))
				{
					this.SendPropertyChanging();
					this._ErrorCount = value;
					this.SendPropertyChanged("ErrorCount");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AuditCount", DbType="Int NOT NULL")]
		public int AuditCount
		{
			get
			{
				return this._AuditCount;
			}
			set
			{
				if ((this._AuditCount != value))
				{
					this.SendPropertyChanging();
					this._AuditCount = value;
					this.SendPropertyChanged("AuditCount");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AuditedBy", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> AuditedBy
		{
			get
			{
				return this._AuditedBy;
			}
			set
			{
				if ((this._AuditedBy != value))
				{
					this.SendPropertyChanging();
					this._AuditedBy = value;
					this.SendPropertyChanged("AuditedBy");
				}
			}
		}

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_AuditDate", DbType = "DateTime")]
        public System.Nullable<System.DateTime> AuditDate
        {
            get
            {
                return this._AuditDate;
            }
            set
            {
                if ((this._AuditDate != value))
                {
                    this.SendPropertyChanging();
                    this._AuditDate = value;
                    this.SendPropertyChanged("AuditDate");
                }
            }
        }
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AuditErrorCount", DbType="Int NOT NULL")]
		public int AuditErrorCount
		{
			get
			{
				return this._AuditErrorCount;
			}
			set
			{
				if ((this._AuditErrorCount != value))
				{
					this.SendPropertyChanging();
					this._AuditErrorCount = value;
					this.SendPropertyChanged("AuditErrorCount");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AuditErrorHold", DbType="Int NOT NULL")]
		public int AuditErrorHold
		{
			get
			{
				return this._AuditErrorHold;
			}
			set
			{
				if ((this._AuditErrorHold != value))
				{
					this.SendPropertyChanging();
					this._AuditErrorHold = value;
					this.SendPropertyChanged("AuditErrorHold");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EDITransmitted", DbType="Int NOT NULL")]
		public int EDITransmitted
		{
			get
			{
				return this._EDITransmitted;
			}
			set
			{
				if ((this._EDITransmitted != value))
				{
					this.SendPropertyChanging();
					this._EDITransmitted = value;
					this.SendPropertyChanged("EDITransmitted");
				}
			}
		}

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_EDITransmissionDate", DbType = "DateTime")]
        public System.Nullable<System.DateTime> EDITransmissionDate
        {
            get
            {
                return this._EDITransmissionDate;
            }
            set
            {
                if ((this._EDITransmissionDate != value))
                {
                    this.SendPropertyChanging();
                    this._EDITransmissionDate = value;
                    this.SendPropertyChanged("EDITransmissionDate");
                }
            }
        }
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EDITransmittedBy", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> EDITransmittedBy
		{
			get
			{
				return this._EDITransmittedBy;
			}
			set
			{
				if ((this._EDITransmittedBy != value))
				{
					this.SendPropertyChanging();
					this._EDITransmittedBy = value;
					this.SendPropertyChanged("EDITransmittedBy");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EDISessionNumber", DbType="VarChar(50)")]
		public string EDISessionNumber
		{
			get
			{
				return this._EDISessionNumber;
			}
			set
			{
				if ((this._EDISessionNumber != value))
				{
					this.SendPropertyChanging();
					this._EDISessionNumber = value;
					this.SendPropertyChanged("EDISessionNumber");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PaperTransmitted", DbType="Int NOT NULL")]
		public int PaperTransmitted
		{
			get
			{
				return this._PaperTransmitted;
			}
			set
			{
				if ((this._PaperTransmitted != value))
				{
					this.SendPropertyChanging();
					this._PaperTransmitted = value;
					this.SendPropertyChanged("PaperTransmitted");
				}
			}
		}

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_PaperTransmissionDate", DbType = "DateTime")]
        public System.Nullable<System.DateTime> PaperTransmissionDate
        {
            get
            {
                return this._PaperTransmissionDate;
            }
            set
            {
                if ((this._PaperTransmissionDate != value))
                {
                    this.SendPropertyChanging();
                    this._PaperTransmissionDate = value;
                    this.SendPropertyChanged("PaperTransmissionDate");
                }
            }
        }
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PaperTransmittedBy", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> PaperTransmittedBy
		{
			get
			{
				return this._PaperTransmittedBy;
			}
			set
			{
				if ((this._PaperTransmittedBy != value))
				{
					this.SendPropertyChanging();
					this._PaperTransmittedBy = value;
					this.SendPropertyChanged("PaperTransmittedBy");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PaperSessionNumber", DbType="VarChar(50)")]
		public string PaperSessionNumber
		{
			get
			{
				return this._PaperSessionNumber;
			}
			set
			{
				if ((this._PaperSessionNumber != value))
				{
					this.SendPropertyChanging();
					this._PaperSessionNumber = value;
					this.SendPropertyChanged("PaperSessionNumber");
				}
			}
		}

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_Created_On", DbType = "DateTime")]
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
                    this.SendPropertyChanging();
                    this._Created_On = value;
                    this.SendPropertyChanged("Created_On");
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_Modified_On", DbType = "DateTime")]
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
                    this.SendPropertyChanging();
                    this._Modified_On = value;
                    this.SendPropertyChanged("Modified_On");
                }
            }
        }
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Created_By", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> Created_By
		{
			get
			{
				return this._Created_By;
			}
			set
			{
				if ((this._Created_By != value))
				{
					this.SendPropertyChanging();
					this._Created_By = value;
					this.SendPropertyChanged("Created_By");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Modified_By", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> Modified_By
		{
			get
			{
				return this._Modified_By;
			}
			set
			{
				if ((this._Modified_By != value))
				{
					this.SendPropertyChanging();
					this._Modified_By = value;
					this.SendPropertyChanged("Modified_By");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_IsClaimCompleted", DbType="Bit")]
		public System.Nullable<bool> IsClaimCompleted
		{
			get
			{
				return this._IsClaimCompleted;
			}
			set
			{
				if ((this._IsClaimCompleted != value))
				{
					this.SendPropertyChanging();
					this._IsClaimCompleted = value;
					this.SendPropertyChanged("IsClaimCompleted");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_IsAuditCompleted", DbType="Bit")]
		public System.Nullable<bool> IsAuditCompleted
		{
			get
			{
				return this._IsAuditCompleted;
			}
			set
			{
				if ((this._IsAuditCompleted != value))
				{
					this.SendPropertyChanging();
					this._IsAuditCompleted = value;
					this.SendPropertyChanged("IsAuditCompleted");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_IsTransmissionCompleted", DbType="Bit")]
		public System.Nullable<bool> IsTransmissionCompleted
		{
			get
			{
				return this._IsTransmissionCompleted;
			}
			set
			{
				if ((this._IsTransmissionCompleted != value))
				{
					this.SendPropertyChanging();
					this._IsTransmissionCompleted = value;
					this.SendPropertyChanged("IsTransmissionCompleted");
				}
			}
		}
		
		public event PropertyChangingEventHandler PropertyChanging
		{
			add
			{
				PropertyChangingEventHandler h = this._propertyChanging;
				PropertyChangingEventHandler h2;
				do
				{
					h2 = h;
					PropertyChangingEventHandler value2 = (PropertyChangingEventHandler)global::System.Delegate.Combine(h2, value);
					h = global::System.Threading.Interlocked.CompareExchange<PropertyChangingEventHandler>(ref this._propertyChanging, value2, h2);
				}
				while (h != h2);
			}
			remove
			{
				PropertyChangingEventHandler h = this._propertyChanging;
				PropertyChangingEventHandler h2;
				do
				{
					h2 = h;
					PropertyChangingEventHandler value2 = (PropertyChangingEventHandler)global::System.Delegate.Remove(h2, value);
					h = global::System.Threading.Interlocked.CompareExchange<PropertyChangingEventHandler>(ref this._propertyChanging, value2, h2);
				}
				while (h != h2);
			}
		}
		
		public event PropertyChangedEventHandler PropertyChanged
		{
			add
			{
				PropertyChangedEventHandler h = this._propertyChanged;
				PropertyChangedEventHandler h2;
				do
				{
					h2 = h;
					PropertyChangedEventHandler value2 = (PropertyChangedEventHandler)global::System.Delegate.Combine(h2, value);
					h = global::System.Threading.Interlocked.CompareExchange<PropertyChangedEventHandler>(ref this._propertyChanged, value2, h2);
				}
				while (h != h2);
			}
			remove
			{
				PropertyChangedEventHandler h = this._propertyChanged;
				PropertyChangedEventHandler h2;
				do
				{
					h2 = h;
					PropertyChangedEventHandler value2 = (PropertyChangedEventHandler)global::System.Delegate.Remove(h2, value);
					h = global::System.Threading.Interlocked.CompareExchange<PropertyChangedEventHandler>(ref this._propertyChanged, value2, h2);
				}
				while (h != h2);
			}
		}
		
		protected virtual void SendPropertyChanging()
		{
			if ((this._propertyChanging != null))
			{
				this._propertyChanging(this, emptyChangingEventArgs);
			}
		}
		
		protected virtual void SendPropertyChanged(String propertyName)
		{
			if ((this._propertyChanged != null))
			{
				this._propertyChanged(this, new PropertyChangedEventArgs(propertyName));
			}
		}
	}
}
#pragma warning restore 1591
