/*
 * Maps rows of dbo.tbl_Task_Assigner for LINQ to SQL. The columns are a generated decimal key,
 * four required text columns, two required SmallDateTime values, an optional decimal reference, an
 * optional bit flag and two more text columns of up to 20 characters. A setter returns early on an
 * equal value. Otherwise it runs, in this order, the property's Changing hook, PropertyChanging,
 * the field write, PropertyChanged with the property name, and the Changed hook. The DataContext
 * listens to the two events to know which entities to update on SubmitChanges, and the partial
 * hooks are the extension points for per-property checks.
 */
using System;
using System.ComponentModel;
using System.Data.Linq;
using System.Data.Linq.Mapping;
using System.Linq.Expressions;

namespace ERAReader.DAL.DataAccess
{
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Task_Assigner")]
    public partial class tbl_Task_Assigner : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		/// <summary>
		/// One args instance with an empty name is reused for every changing notification, which
		/// avoids an allocation on each set.
		/// </summary>
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_TaskID;
		
		private string _Employee_Name_ID;
		
		private string _Task_Module_Name;
		
		private string _Description;
		
		private string _Status;
		
		private string _Estimated_Time;
		
		private System.DateTime _Start_Time;
		
		private System.DateTime _End_Time;
		
		private System.Nullable<decimal> _N_PID_IDF;
		
		private System.Nullable<bool> _B_Is_Deleted;
		
		private string _Assigned_By;
		
		private string _Modified_By;
		
    	#region Extensibility Method Definitions
		/// <summary>
		/// Each pair of partial hooks is optional. Without an implementing declaration elsewhere in
		/// the partial class, the compiler drops the calls, and the setters below run only the
		/// events and the write.
		/// </summary>
		partial void OnCreated();
		partial void N_TaskIDChanging(decimal value);
		partial void N_TaskIDChanged();
		partial void Employee_Name_IDChanging(string value);
		partial void Employee_Name_IDChanged();
		partial void Task_Module_NameChanging(string value);
		partial void Task_Module_NameChanged();
		partial void DescriptionChanging(string value);
		partial void DescriptionChanged();
		partial void StatusChanging(string value);
		partial void StatusChanged();
		partial void Estimated_TimeChanging(string value);
		partial void Estimated_TimeChanged();
		partial void Start_TimeChanging(System.DateTime value);
		partial void Start_TimeChanged();
		partial void End_TimeChanging(System.DateTime value);
		partial void End_TimeChanged();
		partial void N_PID_IDFChanging(System.Nullable<decimal> value);
		partial void N_PID_IDFChanged();
		partial void B_Is_DeletedChanging(System.Nullable<bool> value);
		partial void B_Is_DeletedChanged();
		partial void Assigned_ByChanging(string value);
		partial void Assigned_ByChanged();
		partial void Modified_ByChanging(string value);
		partial void Modified_ByChanged();
		#endregion
		
		public tbl_Task_Assigner()
		{
			OnCreated();
		}

		/// <summary>
		/// The database generates this identity value. Because of AutoSync.OnInsert, LINQ to SQL
		/// reads the new number back into this property after an insert.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_TaskID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_TaskID
		{
			get
			{
				return this._N_TaskID;
			}
			set
			{
				if ((this._N_TaskID != value))
				{
					this.N_TaskIDChanging(value);
					this.SendPropertyChanging();
					this._N_TaskID = value;
					this.SendPropertyChanged("N_TaskID");
					this.N_TaskIDChanged();
				}
			}
		}
		
		/// <summary>
		/// CanBeNull=false declares the column required, but this setter does not check for null.
		/// Keeping the value non-null rests on the caller or a Changing hook.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Employee_Name_ID", DbType="VarChar(50) NOT NULL", CanBeNull=false)]
		public string Employee_Name_ID
		{
			get
			{
				return this._Employee_Name_ID;
			}
			set
			{
				if ((this._Employee_Name_ID != value))
				{
					this.Employee_Name_IDChanging(value);
					this.SendPropertyChanging();
					this._Employee_Name_ID = value;
					this.SendPropertyChanged("Employee_Name_ID");
					this.Employee_Name_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Task_Module_Name", DbType="VarChar(50) NOT NULL", CanBeNull=false)]
		public string Task_Module_Name
		{
			get
			{
				return this._Task_Module_Name;
			}
			set
			{
				if ((this._Task_Module_Name != value))
				{
					this.Task_Module_NameChanging(value);
					this.SendPropertyChanging();
					this._Task_Module_Name = value;
					this.SendPropertyChanged("Task_Module_Name");
					this.Task_Module_NameChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Description", DbType="VarChar(500) NOT NULL", CanBeNull=false)]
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
					this.DescriptionChanging(value);
					this.SendPropertyChanging();
					this._Description = value;
					this.SendPropertyChanged("Description");
					this.DescriptionChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Status", DbType="VarChar(50) NOT NULL", CanBeNull=false)]
		public string Status
		{
			get
			{
				return this._Status;
			}
			set
			{
				if ((this._Status != value))
				{
					this.StatusChanging(value);
					this.SendPropertyChanging();
					this._Status = value;
					this.SendPropertyChanged("Status");
					this.StatusChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Estimated_Time", DbType="VarChar(50) NOT NULL", CanBeNull=false)]
		public string Estimated_Time
		{
			get
			{
				return this._Estimated_Time;
			}
			set
			{
				if ((this._Estimated_Time != value))
				{
					this.Estimated_TimeChanging(value);
					this.SendPropertyChanging();
					this._Estimated_Time = value;
					this.SendPropertyChanged("Estimated_Time");
					this.Estimated_TimeChanged();
				}
			}
		}
		
		/// <summary>
		/// SmallDateTime stores only whole minutes and covers a narrower range of years than
		/// DateTime. The default DateTime of a new object lies outside that range, so set this
		/// property before inserting.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Start_Time", DbType="SmallDateTime NOT NULL")]
		public System.DateTime Start_Time
		{
			get
			{
				return this._Start_Time;
			}
			set
			{
				if ((this._Start_Time != value))
				{
					this.Start_TimeChanging(value);
					this.SendPropertyChanging();
					this._Start_Time = value;
					this.SendPropertyChanged("Start_Time");
					this.Start_TimeChanged();
				}
			}
		}
		
		/// <summary>
		/// The same SmallDateTime limits as Start_Time apply. An equal value skips the hooks, so
		/// setting the same minute again raises no events.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_End_Time", DbType="SmallDateTime NOT NULL")]
		public System.DateTime End_Time
		{
			get
			{
				return this._End_Time;
			}
			set
			{
				if ((this._End_Time != value))
				{
					this.End_TimeChanging(value);
					this.SendPropertyChanging();
					this._End_Time = value;
					this.SendPropertyChanged("End_Time");
					this.End_TimeChanged();
				}
			}
		}
		
		/// <summary>
		/// The nullable decimal matches the nullable Decimal(18,0) column, and null here is written
		/// as SQL NULL.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_PID_IDF", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_PID_IDF
		{
			get
			{
				return this._N_PID_IDF;
			}
			set
			{
				if ((this._N_PID_IDF != value))
				{
					this.N_PID_IDFChanging(value);
					this.SendPropertyChanging();
					this._N_PID_IDF = value;
					this.SendPropertyChanged("N_PID_IDF");
					this.N_PID_IDFChanged();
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
				// The lifted comparison on bool? counts null to false as a change, because null !=
				// false is true. The hooks and events then fire even though neither value is true.
				if ((this._B_Is_Deleted != value))
				{
					this.B_Is_DeletedChanging(value);
					this.SendPropertyChanging();
					this._B_Is_Deleted = value;
					this.SendPropertyChanged("B_Is_Deleted");
					this.B_Is_DeletedChanged();
				}
			}
		}
		
		/// <summary>
		/// Required and limited to 20 characters by VarChar(20), unlike Modified_By, which may be
		/// null.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Assigned_By", DbType="VarChar(20) NOT NULL", CanBeNull=false)]
		public string Assigned_By
		{
			get
			{
				return this._Assigned_By;
			}
			set
			{
				if ((this._Assigned_By != value))
				{
					this.Assigned_ByChanging(value);
					this.SendPropertyChanging();
					this._Assigned_By = value;
					this.SendPropertyChanged("Assigned_By");
					this.Assigned_ByChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Modified_By", DbType="VarChar(20)")]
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
					this.Modified_ByChanging(value);
					this.SendPropertyChanging();
					this._Modified_By = value;
					this.SendPropertyChanged("Modified_By");
					this.Modified_ByChanged();
				}
			}
		}
		
		public event PropertyChangingEventHandler PropertyChanging;
		
		public event PropertyChangedEventHandler PropertyChanged;
		
		/// <summary>
		/// Runs before each write so that a change tracker can take a snapshot of the entity's
		/// values. It is skipped when nothing has subscribed.
		/// </summary>
		protected virtual void SendPropertyChanging()
		{
			if ((this.PropertyChanging != null))
			{
				this.PropertyChanging(this, emptyChangingEventArgs);
			}
		}
		
		/// <summary>
		/// Builds fresh args with the caller's property name after the write, so handlers that read
		/// the property see the new value.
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
