/*
 * Maps a table for LINQ to SQL with an int identity key, a nullable date and four required string
 * columns. Unlike the other mappings here, its columns give no DbType, so the SQL type of each is
 * left to LINQ to SQL's defaults for the property's CLR type. Setters follow the same change
 * pattern: skip an equal value, then the Changing hook, PropertyChanging, the write,
 * PropertyChanged with the name, and the Changed hook.
 */
using System;
using System.ComponentModel;
using System.Data.Linq;
using System.Data.Linq.Mapping;
using System.Linq.Expressions;

namespace ERAReader.DAL.DataAccess
{
	[global::System.Data.Linq.Mapping.TableAttribute(Name="")]
    public partial class tbl_TimeSheet : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		/// <summary>
		/// Reused for every PropertyChanging event. The empty name tells listeners only that this
		/// entity is about to change.
		/// </summary>
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private int _N_SheetId;
		
		private string _VC_EmpName;
		
		private System.Nullable<System.DateTime> _SDT_Date;
		
		private string _VC_Module;
		
		private string _VC_HRSSpent;
		
		private string _VC_Description;
		
    	#region Extensibility Method Definitions
		partial void OnCreated();
		partial void N_SheetIdChanging(int value);
		partial void N_SheetIdChanged();
		partial void VC_EmpNameChanging(string value);
		partial void VC_EmpNameChanged();
		partial void SDT_DateChanging(System.Nullable<System.DateTime> value);
		partial void SDT_DateChanged();
		partial void VC_ModuleChanging(string value);
		partial void VC_ModuleChanged();
		partial void VC_HRSSpentChanging(string value);
		partial void VC_HRSSpentChanged();
		partial void VC_DescriptionChanging(string value);
		partial void VC_DescriptionChanged();
		#endregion
		
		public tbl_TimeSheet()
		{
			OnCreated();
		}

		/// <summary>
		/// The database assigns this int key on insert. The property itself starts at 0 on a new
		/// object.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_SheetId", DbType="Int NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public int N_SheetId
		{
			get
			{
				return this._N_SheetId;
			}
			set
			{
				if ((this._N_SheetId != value))
				{
					this.N_SheetIdChanging(value);
					this.SendPropertyChanging();
					this._N_SheetId = value;
					this.SendPropertyChanged("N_SheetId");
					this.N_SheetIdChanged();
				}
			}
		}
		
		/// <summary>
		/// CanBeNull=false marks the column required, but the setter does not reject null, so
		/// callers must supply a value.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_EmpName", CanBeNull=false)]
		public string VC_EmpName
		{
			get
			{
				return this._VC_EmpName;
			}
			set
			{
				if ((this._VC_EmpName != value))
				{
					this.VC_EmpNameChanging(value);
					this.SendPropertyChanging();
					this._VC_EmpName = value;
					this.SendPropertyChanged("VC_EmpName");
					this.VC_EmpNameChanged();
				}
			}
		}
		
		/// <summary>
		/// This nullable date is compared with lifted !=, so going from null to a date, or from a
		/// date to null, both count as changes.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Date")]
		public System.Nullable<System.DateTime> SDT_Date
		{
			get
			{
				return this._SDT_Date;
			}
			set
			{
				if ((this._SDT_Date != value))
				{
					this.SDT_DateChanging(value);
					this.SendPropertyChanging();
					this._SDT_Date = value;
					this.SendPropertyChanged("SDT_Date");
					this.SDT_DateChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Module", CanBeNull=false)]
		public string VC_Module
		{
			get
			{
				return this._VC_Module;
			}
			set
			{
				if ((this._VC_Module != value))
				{
					this.VC_ModuleChanging(value);
					this.SendPropertyChanging();
					this._VC_Module = value;
					this.SendPropertyChanged("VC_Module");
					this.VC_ModuleChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_HRSSpent", CanBeNull=false)]
		public string VC_HRSSpent
		{
			get
			{
				return this._VC_HRSSpent;
			}
			set
			{
				if ((this._VC_HRSSpent != value))
				{
					this.VC_HRSSpentChanging(value);
					this.SendPropertyChanging();
					this._VC_HRSSpent = value;
					this.SendPropertyChanged("VC_HRSSpent");
					this.VC_HRSSpentChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Description", CanBeNull=false)]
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
					this.VC_DescriptionChanging(value);
					this.SendPropertyChanging();
					this._VC_Description = value;
					this.SendPropertyChanged("VC_Description");
					this.VC_DescriptionChanged();
				}
			}
		}
		
		public event PropertyChangingEventHandler PropertyChanging;
		
		public event PropertyChangedEventHandler PropertyChanged;
		
		/// <summary>
		/// Fires before the field is written so that a listener can record the old state. If there
		/// are no subscribers, nothing is called.
		/// </summary>
		protected virtual void SendPropertyChanging()
		{
			if ((this.PropertyChanging != null))
			{
				this.PropertyChanging(this, emptyChangingEventArgs);
			}
		}
		
		/// <summary>
		/// Passes the exact property name string, which has to match the property for data binding
		/// to refresh the right value.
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
