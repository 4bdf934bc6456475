#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_ProviderAdjustment")]
	public class tbl_ProviderAdjustment : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_PID;
		
		private System.Nullable<decimal> _N_ERAIDF;
		
		private string _VC_ProviderNPI;
		
		private System.Nullable<decimal> _VC_ProviderID;
		
		private System.Nullable<System.DateTime> _SDT_FiscalPeriod;
		
		private string _VC_AdjustmentReasonCode1;
		
		private string _VC_ProviderAdjustmenIdentifier1;
		
		private System.Nullable<decimal> _Monetary_Amount1;
		
		private string _VC_AdjustmentReasonCode2;
		
		private string _VC_ProviderAdjustmenIdentifier2;
		
		private System.Nullable<decimal> _Monetary_Amount2;
		
		private string _VC_AdjustmentReasonCode3;
		
		private string _VC_ProviderAdjustmenIdentifier3;
		
		private System.Nullable<decimal> _Monetary_Amount3;
		
		private string _VC_AdjustmentReasonCode4;
		
		private string _VC_ProviderAdjustmenIdentifier4;
		
		private System.Nullable<decimal> _Monetary_Amount4;
		
		private string _VC_AdjustmentReasonCode5;
		
		private string _VC_ProviderAdjustmenIdentifier5;
		
		private System.Nullable<decimal> _Monetary_Amount5;
		
		private string _VC_AdjustmentReasonCode6;
		
		private string _VC_ProviderAdjustmenIdentifier6;
		
		private System.Nullable<decimal> _Monetary_Amount6;
		
    public tbl_ProviderAdjustment()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_PID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_PID
		{
			get
			{
				return this._N_PID;
			}
			set
			{
				if ((this._N_PID != value))
				{
					this.SendPropertyChanging();
					this._N_PID = value;
					this.SendPropertyChanged("N_PID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_ERAIDF", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_ERAIDF
		{
			get
			{
				return this._N_ERAIDF;
			}
			set
			{
				if ((this._N_ERAIDF != value))
				{
					this.SendPropertyChanging();
					this._N_ERAIDF = value;
					this.SendPropertyChanged("N_ERAIDF");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_ProviderNPI", DbType="VarChar(30)")]
		public string VC_ProviderNPI
		{
			get
			{
				return this._VC_ProviderNPI;
			}
			set
			{
				if ((this._VC_ProviderNPI != value))
				{
					this.SendPropertyChanging();
					this._VC_ProviderNPI = value;
					this.SendPropertyChanged("VC_ProviderNPI");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_ProviderID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> VC_ProviderID
		{
			get
			{
				return this._VC_ProviderID;
			}
			set
			{
				if ((this._VC_ProviderID != value))
				{
					this.SendPropertyChanging();
					this._VC_ProviderID = value;
					this.SendPropertyChanged("VC_ProviderID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_FiscalPeriod", DbType="DateTime")]
		public System.Nullable<System.DateTime> SDT_FiscalPeriod
		{
			get
			{
				return this._SDT_FiscalPeriod;
			}
			set
			{
				if ((this._SDT_FiscalPeriod != value))
				{
					this.SendPropertyChanging();
					this._SDT_FiscalPeriod = value;
					this.SendPropertyChanged("SDT_FiscalPeriod");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_AdjustmentReasonCode1", DbType="VarChar(10)")]
		public string VC_AdjustmentReasonCode1
		{
			get
			{
				return this._VC_AdjustmentReasonCode1;
			}
			set
			{
				if ((this._VC_AdjustmentReasonCode1 != value))
				{
					this.SendPropertyChanging();
					this._VC_AdjustmentReasonCode1 = value;
					this.SendPropertyChanged("VC_AdjustmentReasonCode1");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_ProviderAdjustmenIdentifier1", DbType="VarChar(50)")]
		public string VC_ProviderAdjustmenIdentifier1
		{
			get
			{
				return this._VC_ProviderAdjustmenIdentifier1;
			}
			set
			{
				if ((this._VC_ProviderAdjustmenIdentifier1 != value))
				{
					this.SendPropertyChanging();
					this._VC_ProviderAdjustmenIdentifier1 = value;
					this.SendPropertyChanged("VC_ProviderAdjustmenIdentifier1");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Monetary_Amount1", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> Monetary_Amount1
		{
			get
			{
				return this._Monetary_Amount1;
			}
			set
			{
				if ((this._Monetary_Amount1 != value))
				{
					this.SendPropertyChanging();
					this._Monetary_Amount1 = value;
					this.SendPropertyChanged("Monetary_Amount1");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_AdjustmentReasonCode2", DbType="VarChar(10)")]
		public string VC_AdjustmentReasonCode2
		{
			get
			{
				return this._VC_AdjustmentReasonCode2;
			}
			set
			{
				if ((this._VC_AdjustmentReasonCode2 != value))
				{
					this.SendPropertyChanging();
					this._VC_AdjustmentReasonCode2 = value;
					this.SendPropertyChanged("VC_AdjustmentReasonCode2");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_ProviderAdjustmenIdentifier2", DbType="VarChar(50)")]
		public string VC_ProviderAdjustmenIdentifier2
		{
			get
			{
				return this._VC_ProviderAdjustmenIdentifier2;
			}
			set
			{
				if ((this._VC_ProviderAdjustmenIdentifier2 != value))
				{
					this.SendPropertyChanging();
					this._VC_ProviderAdjustmenIdentifier2 = value;
					this.SendPropertyChanged("VC_ProviderAdjustmenIdentifier2");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Monetary_Amount2", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> Monetary_Amount2
		{
			get
			{
				return this._Monetary_Amount2;
			}
			set
			{
				if ((this._Monetary_Amount2 != value))
				{
					this.SendPropertyChanging();
					this._Monetary_Amount2 = value;
					this.SendPropertyChanged("Monetary_Amount2");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_AdjustmentReasonCode3", DbType="VarChar(10)")]
		public string VC_AdjustmentReasonCode3
		{
			get
			{
				return this._VC_AdjustmentReasonCode3;
			}
			set
			{
				if ((this._VC_AdjustmentReasonCode3 != value))
				{
					this.SendPropertyChanging();
					this._VC_AdjustmentReasonCode3 = value;
					this.SendPropertyChanged("VC_AdjustmentReasonCode3");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_ProviderAdjustmenIdentifier3", DbType="VarChar(50)")]
		public string VC_ProviderAdjustmenIdentifier3
		{
			get
			{
				return this._VC_ProviderAdjustmenIdentifier3;
			}
			set
			{
				if ((this._VC_ProviderAdjustmenIdentifier3 != value))
				{
					this.SendPropertyChanging();
					this._VC_ProviderAdjustmenIdentifier3 = value;
					this.SendPropertyChanged("VC_ProviderAdjustmenIdentifier3");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Monetary_Amount3", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> Monetary_Amount3
		{
			get
			{
				return this._Monetary_Amount3;
			}
			set
			{
				if ((this._Monetary_Amount3 != value))
				{
					this.SendPropertyChanging();
					this._Monetary_Amount3 = value;
					this.SendPropertyChanged("Monetary_Amount3");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_AdjustmentReasonCode4", DbType="VarChar(10)")]
		public string VC_AdjustmentReasonCode4
		{
			get
			{
				return this._VC_AdjustmentReasonCode4;
			}
			set
			{
				if ((this._VC_AdjustmentReasonCode4 != value))
				{
					this.SendPropertyChanging();
					this._VC_AdjustmentReasonCode4 = value;
					this.SendPropertyChanged("VC_AdjustmentReasonCode4");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_ProviderAdjustmenIdentifier4", DbType="VarChar(50)")]
		public string VC_ProviderAdjustmenIdentifier4
		{
			get
			{
				return this._VC_ProviderAdjustmenIdentifier4;
			}
			set
			{
				if ((this._VC_ProviderAdjustmenIdentifier4 != value))
				{
					this.SendPropertyChanging();
					this._VC_ProviderAdjustmenIdentifier4 = value;
					this.SendPropertyChanged("VC_ProviderAdjustmenIdentifier4");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Monetary_Amount4", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> Monetary_Amount4
		{
			get
			{
				return this._Monetary_Amount4;
			}
			set
			{
				if ((this._Monetary_Amount4 != value))
				{
					this.SendPropertyChanging();
					this._Monetary_Amount4 = value;
					this.SendPropertyChanged("Monetary_Amount4");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_AdjustmentReasonCode5", DbType="VarChar(10)")]
		public string VC_AdjustmentReasonCode5
		{
			get
			{
				return this._VC_AdjustmentReasonCode5;
			}
			set
			{
				if ((this._VC_AdjustmentReasonCode5 != value))
				{
					this.SendPropertyChanging();
					this._VC_AdjustmentReasonCode5 = value;
					this.SendPropertyChanged("VC_AdjustmentReasonCode5");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_ProviderAdjustmenIdentifier5", DbType="VarChar(50)")]
		public string VC_ProviderAdjustmenIdentifier5
		{
			get
			{
				return this._VC_ProviderAdjustmenIdentifier5;
			}
			set
			{
				if ((this._VC_ProviderAdjustmenIdentifier5 != value))
				{
					this.SendPropertyChanging();
					this._VC_ProviderAdjustmenIdentifier5 = value;
					this.SendPropertyChanged("VC_ProviderAdjustmenIdentifier5");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Monetary_Amount5", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> Monetary_Amount5
		{
			get
			{
				return this._Monetary_Amount5;
			}
			set
			{
				if ((this._Monetary_Amount5 != value))
				{
					this.SendPropertyChanging();
					this._Monetary_Amount5 = value;
					this.SendPropertyChanged("Monetary_Amount5");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_AdjustmentReasonCode6", DbType="VarChar(10)")]
		public string VC_AdjustmentReasonCode6
		{
			get
			{
				return this._VC_AdjustmentReasonCode6;
			}
			set
			{
				if ((this._VC_AdjustmentReasonCode6 != value))
				{
					this.SendPropertyChanging();
					this._VC_AdjustmentReasonCode6 = value;
					this.SendPropertyChanged("VC_AdjustmentReasonCode6");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_ProviderAdjustmenIdentifier6", DbType="VarChar(50)")]
		public string VC_ProviderAdjustmenIdentifier6
		{
			get
			{
				return this._VC_ProviderAdjustmenIdentifier6;
			}
			set
			{
				if ((this._VC_ProviderAdjustmenIdentifier6 != value))
				{
					this.SendPropertyChanging();
					this._VC_ProviderAdjustmenIdentifier6 = value;
					this.SendPropertyChanged("VC_ProviderAdjustmenIdentifier6");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Monetary_Amount6", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> Monetary_Amount6
		{
			get
			{
				return this._Monetary_Amount6;
			}
			set
			{
				if ((this._Monetary_Amount6 != value))
				{
					this.SendPropertyChanging();
					this._Monetary_Amount6 = value;
					this.SendPropertyChanged("Monetary_Amount6");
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
