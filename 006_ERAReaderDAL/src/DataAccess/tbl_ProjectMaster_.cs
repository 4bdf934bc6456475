/*
 * Maps rows of dbo.tbl_ProjectMaster for LINQ to SQL: a database-generated decimal key, three text
 * columns, two nullable date columns and two non-null bit flags. Every property uses one setter
 * pattern: skip an equal value, call the property's Changing hook, raise PropertyChanging, write
 * the field, raise PropertyChanged with the property name, then call the Changed hook. The two
 * events let the DataContext track edits for SubmitChanges. The partial hooks let another part of
 * the class validate or react per property without editing these setters.
 */
using System;
using System.ComponentModel;
using System.Data.Linq;
using System.Data.Linq.Mapping;
using System.Linq.Expressions;

namespace ERAReader.DAL.DataAccess
{
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_ProjectMaster")]
    public partial class tbl_ProjectMaster : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		/// <summary>
		/// Shared by every PropertyChanging event. Its empty name means the event says only that
		/// some property of this entity is about to change.
		/// </summary>
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _VC_PID;
		
		private string _VC_ProjectName;
		
		private string _VC_CreatedBy;
		
		private string _VC_ModifedBy;
		
		private bool _B_IsActive;
		
		private bool _B_IsDeleted;
		
		private System.Nullable<System.DateTime> _VC_CreatedDate;
		
		private System.Nullable<System.DateTime> _VC_ModifedDate;
		
    	#region Extensibility Method Definitions
		partial void OnCreated();
		partial void VC_PIDChanging(decimal value);
		partial void VC_PIDChanged();
		partial void VC_ProjectNameChanging(string value);
		partial void VC_ProjectNameChanged();
		partial void VC_CreatedByChanging(string value);
		partial void VC_CreatedByChanged();
		partial void VC_ModifedByChanging(string value);
		partial void VC_ModifedByChanged();
		partial void B_IsActiveChanging(bool value);
		partial void B_IsActiveChanged();
		partial void B_IsDeletedChanging(bool value);
		partial void B_IsDeletedChanged();
		partial void VC_CreatedDateChanging(System.Nullable<System.DateTime> value);
		partial void VC_CreatedDateChanged();
		partial void VC_ModifedDateChanging(System.Nullable<System.DateTime> value);
		partial void VC_ModifedDateChanged();
		#endregion
		
		public tbl_ProjectMaster()
		{
			OnCreated();
		}

		/// <summary>
		/// Identity key filled by the database. AutoSync.OnInsert copies the generated number back
		/// after the insert, so a new object holds 0 here until SubmitChanges runs.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_PID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal VC_PID
		{
			get
			{
				return this._VC_PID;
			}
			set
			{
				if ((this._VC_PID != value))
				{
					this.VC_PIDChanging(value);
					this.SendPropertyChanging();
					this._VC_PID = value;
					this.SendPropertyChanged("VC_PID");
					this.VC_PIDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_ProjectName", DbType="VarChar(200)")]
		public string VC_ProjectName
		{
			get
			{
				return this._VC_ProjectName;
			}
			set
			{
				if ((this._VC_ProjectName != value))
				{
					this.VC_ProjectNameChanging(value);
					this.SendPropertyChanging();
					this._VC_ProjectName = value;
					this.SendPropertyChanged("VC_ProjectName");
					this.VC_ProjectNameChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_CreatedBy", DbType="VarChar(50)")]
		public string VC_CreatedBy
		{
			get
			{
				return this._VC_CreatedBy;
			}
			set
			{
				if ((this._VC_CreatedBy != value))
				{
					this.VC_CreatedByChanging(value);
					this.SendPropertyChanging();
					this._VC_CreatedBy = value;
					this.SendPropertyChanged("VC_CreatedBy");
					this.VC_CreatedByChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_ModifedBy", DbType="VarChar(50)")]
		public string VC_ModifedBy
		{
			get
			{
				return this._VC_ModifedBy;
			}
			set
			{
				if ((this._VC_ModifedBy != value))
				{
					this.VC_ModifedByChanging(value);
					this.SendPropertyChanging();
					this._VC_ModifedBy = value;
					this.SendPropertyChanged("VC_ModifedBy");
					this.VC_ModifedByChanged();
				}
			}
		}
		
		/// <summary>
		/// Bit NOT NULL maps to a non-nullable bool. A new object left unset therefore writes false
		/// for this flag on insert.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_IsActive", DbType="Bit NOT NULL")]
		public bool B_IsActive
		{
			get
			{
				return this._B_IsActive;
			}
			set
			{
				if ((this._B_IsActive != value))
				{
					this.B_IsActiveChanging(value);
					this.SendPropertyChanging();
					this._B_IsActive = value;
					this.SendPropertyChanged("B_IsActive");
					this.B_IsActiveChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_IsDeleted", DbType="Bit NOT NULL")]
		public bool B_IsDeleted
		{
			get
			{
				return this._B_IsDeleted;
			}
			set
			{
				if ((this._B_IsDeleted != value))
				{
					this.B_IsDeletedChanging(value);
					this.SendPropertyChanging();
					this._B_IsDeleted = value;
					this.SendPropertyChanged("B_IsDeleted");
					this.B_IsDeletedChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_CreatedDate", DbType="DateTime")]
		public System.Nullable<System.DateTime> VC_CreatedDate
		{
			get
			{
				return this._VC_CreatedDate;
			}
			set
			{
				// The lifted != on Nullable<DateTime> treats null and null as equal, but null
				// against any date as unequal. Clearing a set date to null therefore still fires
				// the hooks and both events.
				if ((this._VC_CreatedDate != value))
				{
					this.VC_CreatedDateChanging(value);
					this.SendPropertyChanging();
					this._VC_CreatedDate = value;
					this.SendPropertyChanged("VC_CreatedDate");
					this.VC_CreatedDateChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_ModifedDate", DbType="DateTime")]
		public System.Nullable<System.DateTime> VC_ModifedDate
		{
			get
			{
				return this._VC_ModifedDate;
			}
			set
			{
				if ((this._VC_ModifedDate != value))
				{
					this.VC_ModifedDateChanging(value);
					this.SendPropertyChanging();
					this._VC_ModifedDate = value;
					this.SendPropertyChanged("VC_ModifedDate");
					this.VC_ModifedDateChanged();
				}
			}
		}
		
		public event PropertyChangingEventHandler PropertyChanging;
		
		public event PropertyChangedEventHandler PropertyChanged;
		
		/// <summary>
		/// Raised before the write so that a tracker attached by the DataContext can copy the
		/// original values. With no handler attached it does nothing.
		/// </summary>
		protected virtual void SendPropertyChanging()
		{
			if ((this.PropertyChanging != null))
			{
				this.PropertyChanging(this, emptyChangingEventArgs);
			}
		}
		
		/// <summary>
		/// Called after the write with the property's own name, for example "VC_ProjectName". That
		/// string has to match the property for bound listeners to refresh the right value.
		/// </summary>
		protected virtual void SendPropertyChanged(String propertyName)
		{
			if ((this.PropertyChanged != null))
			{
				this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
			}
		}
	}
}
