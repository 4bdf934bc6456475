#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_WorkOrder")]
	public class tbl_WorkOrder : INotifyPropertyChanging, INotifyPropertyChanged
	{
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		/// <summary>
		///Default constructor
		///</summary>
		public tbl_WorkOrder()
		{}
		
		private decimal _WorkOrderID;
		
		private System.Nullable<decimal> _ClientID;
		
		private string _WorkOrderName;
		
		private string _WorkOrderCode;
		
		private System.Nullable<System.DateTime> _AssignmentDate;
		
		private string _FileName;
		
		private int _JallalorCount;
		
		private int _ZentetecCount;
		
		private int _ProcessHold;
		
		private System.Nullable<System.DateTime> _Created_On;
		
		private System.Nullable<System.DateTime> _Modified_On;
		
		private System.Nullable<decimal> _Created_By;
		
		private System.Nullable<decimal> _Modified_By;
		
		private System.Nullable<System.DateTime> _StartDate;
		
		private System.Nullable<System.DateTime> _EndDate;
		
		private System.Nullable<decimal> _ParentWorkOrderID;
		
		private System.Nullable<int> _OfficeVisitClaimCount;
		
		private System.Nullable<int> _HospitalClaimCount;
		
		private System.Nullable<int> _CapitationClaimCount;
		
		private System.Nullable<int> _CashClaimCount;
		
		private System.Nullable<bool> _IsReleasedByJallalor;

		/// <summary>
		///Primary key Attribute
		///</summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_WorkOrderID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal WorkOrderID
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_WorkOrderName", DbType="VarChar(50)")]
		public string WorkOrderName
		{
			get
			{
				return this._WorkOrderName;
			}
			set
			{
				if ((this._WorkOrderName != value))
				{
					this.SendPropertyChanging();
					this._WorkOrderName = value;
					this.SendPropertyChanged("WorkOrderName");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_WorkOrderCode", DbType="VarChar(50)")]
		public string WorkOrderCode
		{
			get
			{
				return this._WorkOrderCode;
			}
			set
			{
				if ((this._WorkOrderCode != value))
				{
					this.SendPropertyChanging();
					this._WorkOrderCode = value;
					this.SendPropertyChanged("WorkOrderCode");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AssignmentDate", DbType="DateTime")]
		public System.Nullable<System.DateTime> AssignmentDate
		{
			get
			{
				return this._AssignmentDate;
			}
			set
			{
				if ((this._AssignmentDate != value))
				{
					this.SendPropertyChanging();
					this._AssignmentDate = value;
					this.SendPropertyChanged("AssignmentDate");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_FileName", DbType="VarChar(50)")]
		public string FileName
		{
			get
			{
				return this._FileName;
			}
			set
			{
				if ((this._FileName != value))
				{
					this.SendPropertyChanging();
					this._FileName = value;
					this.SendPropertyChanged("FileName");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_JallalorCount", DbType="Int NOT NULL")]
		public int JallalorCount
		{
			get
			{
				return this._JallalorCount;
			}
			set
			{
				if ((this._JallalorCount != value))
				{
					this.SendPropertyChanging();
					this._JallalorCount = value;
					this.SendPropertyChanged("JallalorCount");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ZentetecCount", DbType="Int NOT NULL")]
		public int ZentetecCount
		{
			get
			{
				return this._ZentetecCount;
			}
			set
			{
				if ((this._ZentetecCount != value))
				{
					this.SendPropertyChanging();
					this._ZentetecCount = value;
					this.SendPropertyChanged("ZentetecCount");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ProcessHold", DbType="Int NOT NULL")]
		public int ProcessHold
		{
			get
			{
				return this._ProcessHold;
			}
			set
			{
				if ((this._ProcessHold != value))
				{
					this.SendPropertyChanging();
					this._ProcessHold = value;
					this.SendPropertyChanged("ProcessHold");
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
					this.SendPropertyChanging();
					this._Created_On = value;
					this.SendPropertyChanged("Created_On");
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_StartDate", DbType="Date")]
		public System.Nullable<System.DateTime> StartDate
		{
			get
			{
				return this._StartDate;
			}
			set
			{
				if ((this._StartDate != value))
				{
					this.SendPropertyChanging();
					this._StartDate = value;
					this.SendPropertyChanged("StartDate");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EndDate", DbType="Date")]
		public System.Nullable<System.DateTime> EndDate
		{
			get
			{
				return this._EndDate;
			}
			set
			{
				if ((this._EndDate != value))
				{
					this.SendPropertyChanging();
					this._EndDate = value;
					this.SendPropertyChanged("EndDate");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ParentWorkOrderID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> ParentWorkOrderID
		{
			get
			{
				return this._ParentWorkOrderID;
			}
			set
			{
				if ((this._ParentWorkOrderID != value))
				{
					this.SendPropertyChanging();
					this._ParentWorkOrderID = value;
					this.SendPropertyChanged("ParentWorkOrderID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_OfficeVisitClaimCount", DbType="Int")]
		public System.Nullable<int> OfficeVisitClaimCount
		{
			get
			{
				return this._OfficeVisitClaimCount;
			}
			set
			{
				if ((this._OfficeVisitClaimCount != value))
				{
					this.SendPropertyChanging();
					this._OfficeVisitClaimCount = value;
					this.SendPropertyChanged("OfficeVisitClaimCount");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_HospitalClaimCount", DbType="Int")]
		public System.Nullable<int> HospitalClaimCount
		{
			get
			{
				return this._HospitalClaimCount;
			}
			set
			{
				if ((this._HospitalClaimCount != value))
				{
					this.SendPropertyChanging();
					this._HospitalClaimCount = value;
					this.SendPropertyChanged("HospitalClaimCount");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CapitationClaimCount", DbType="Int")]
		public System.Nullable<int> CapitationClaimCount
		{
			get
			{
				return this._CapitationClaimCount;
			}
			set
			{
				if ((this._CapitationClaimCount != value))
				{
					this.SendPropertyChanging();
					this._CapitationClaimCount = value;
					this.SendPropertyChanged("CapitationClaimCount");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CashClaimCount", DbType="Int")]
		public System.Nullable<int> CashClaimCount
		{
			get
			{
				return this._CashClaimCount;
			}
			set
			{
				if ((this._CashClaimCount != value))
				{
					this.SendPropertyChanging();
					this._CashClaimCount = value;
					this.SendPropertyChanged("CashClaimCount");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_IsReleasedByJallalor", DbType="Bit")]
		public System.Nullable<bool> IsReleasedByJallalor
		{
			get
			{
				return this._IsReleasedByJallalor;
			}
			set
			{
				if ((this._IsReleasedByJallalor != value))
				{
					this.SendPropertyChanging();
					this._IsReleasedByJallalor = value;
					this.SendPropertyChanged("IsReleasedByJallalor");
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
