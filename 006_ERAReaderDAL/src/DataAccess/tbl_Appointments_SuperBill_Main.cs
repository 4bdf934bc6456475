/*
 * Maps each row of dbo.tbl_Appointments_SuperBill_Main to a change-tracked object. It has the same
 * key, appointment, client, note and audit columns as tbl_Appointments_E_Super_Bill, but no CPT or
 * ICD code columns. LINQ to SQL loads values straight into the private Storage fields. Assignments
 * from code go through the setters, which skip equal values and otherwise wrap the write in
 * PropertyChanging/PropertyChanged events and partial hooks.
 */
namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Appointments_SuperBill_Main")]
	public partial class tbl_Appointments_SuperBill_Main : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		/// <summary>
		/// This is a single shared args object with an empty property name, reused for every
		/// changing notice so that no allocation happens per assignment.
		/// </summary>
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_Id;
		
		private decimal _N_Appointment_IdF;
		
		private decimal _N_ClientId;
		
		private string _VC_Billing_Notes;
		
		private System.Nullable<System.DateTime> _SDT_CreatedOn;
		
		private System.Nullable<System.DateTime> _SDT_ModifiedOn;
		
		private string _VC_Createdby;
		
		private string _VC_ModifiedBy;
		
		#region Extensibility Method Definitions
		/// <summary>
		/// Each pair of declarations is an optional extension point. Without a body elsewhere in
		/// the partial class, calling it does nothing.
		/// </summary>
		partial void OnN_IdChanging(decimal value);
		partial void OnN_IdChanged();
		partial void OnN_Appointment_IdFChanging(decimal value);
		partial void OnN_Appointment_IdFChanged();
		partial void OnN_ClientIdChanging(decimal value);
		partial void OnN_ClientIdChanged();
		partial void OnVC_Billing_NotesChanging(string value);
		partial void OnVC_Billing_NotesChanged();
		partial void OnSDT_CreatedOnChanging(System.Nullable<System.DateTime> value);
		partial void OnSDT_CreatedOnChanged();
		partial void OnSDT_ModifiedOnChanging(System.Nullable<System.DateTime> value);
		partial void OnSDT_ModifiedOnChanged();
		partial void OnVC_CreatedbyChanging(string value);
		partial void OnVC_CreatedbyChanged();
		partial void OnVC_ModifiedByChanging(string value);
		partial void OnVC_ModifiedByChanged();
		#endregion
		
		public tbl_Appointments_SuperBill_Main()
		{
		}
		
		/// <summary>
		/// Because IsDbGenerated and IDENTITY are set, the value comes from the database. After an
		/// insert, AutoSync.OnInsert copies it back into _N_Id, so it stays 0 on an unsaved object.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Id", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_Id
		{
			get
			{
				return this._N_Id;
			}
			set
			{
				// Returning early for an equal value, for example 12 against 12.0m, keeps a no-op
				// assignment from marking the object as modified.
				if ((this._N_Id != value))
				{
					this.OnN_IdChanging(value);
					// This is raised before the field is overwritten so a tracking DataContext can
					// capture the old state first. Changing this order would let it see only the
					// new value.
					this.SendPropertyChanging();
					this._N_Id = value;
					this.SendPropertyChanged("N_Id");
					this.OnN_IdChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Appointment_IdF", DbType="Decimal(18,0) NOT NULL")]
		public decimal N_Appointment_IdF
		{
			get
			{
				return this._N_Appointment_IdF;
			}
			set
			{
				if ((this._N_Appointment_IdF != value))
				{
					this.OnN_Appointment_IdFChanging(value);
					this.SendPropertyChanging();
					this._N_Appointment_IdF = value;
					this.SendPropertyChanged("N_Appointment_IdF");
					this.OnN_Appointment_IdFChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_ClientId", DbType="Decimal(18,0) NOT NULL")]
		public decimal N_ClientId
		{
			get
			{
				return this._N_ClientId;
			}
			set
			{
				if ((this._N_ClientId != value))
				{
					this.OnN_ClientIdChanging(value);
					this.SendPropertyChanging();
					this._N_ClientId = value;
					this.SendPropertyChanged("N_ClientId");
					this.OnN_ClientIdChanged();
				}
			}
		}
		
		/// <summary>
		/// The database allows null here and holds up to 500 characters. The setter does not check
		/// the length.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Billing_Notes", DbType="VarChar(500)")]
		public string VC_Billing_Notes
		{
			get
			{
				return this._VC_Billing_Notes;
			}
			set
			{
				if ((this._VC_Billing_Notes != value))
				{
					this.OnVC_Billing_NotesChanging(value);
					this.SendPropertyChanging();
					this._VC_Billing_Notes = value;
					this.SendPropertyChanged("VC_Billing_Notes");
					this.OnVC_Billing_NotesChanged();
				}
			}
		}
		
		/// <summary>
		/// This maps to smalldatetime, so only whole minutes between 1900-01-01 and 2079-06-06
		/// survive a round trip through SQL Server.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_CreatedOn", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_CreatedOn
		{
			get
			{
				return this._SDT_CreatedOn;
			}
			set
			{
				if ((this._SDT_CreatedOn != value))
				{
					this.OnSDT_CreatedOnChanging(value);
					this.SendPropertyChanging();
					this._SDT_CreatedOn = value;
					this.SendPropertyChanged("SDT_CreatedOn");
					this.OnSDT_CreatedOnChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_ModifiedOn", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_ModifiedOn
		{
			get
			{
				return this._SDT_ModifiedOn;
			}
			set
			{
				if ((this._SDT_ModifiedOn != value))
				{
					this.OnSDT_ModifiedOnChanging(value);
					this.SendPropertyChanging();
					this._SDT_ModifiedOn = value;
					this.SendPropertyChanged("SDT_ModifiedOn");
					this.OnSDT_ModifiedOnChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Createdby", DbType="VarChar(20)")]
		public string VC_Createdby
		{
			get
			{
				return this._VC_Createdby;
			}
			set
			{
				if ((this._VC_Createdby != value))
				{
					this.OnVC_CreatedbyChanging(value);
					this.SendPropertyChanging();
					this._VC_Createdby = value;
					this.SendPropertyChanged("VC_Createdby");
					this.OnVC_CreatedbyChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_ModifiedBy", DbType="VarChar(20)")]
		public string VC_ModifiedBy
		{
			get
			{
				return this._VC_ModifiedBy;
			}
			set
			{
				if ((this._VC_ModifiedBy != value))
				{
					this.OnVC_ModifiedByChanging(value);
					this.SendPropertyChanging();
					this._VC_ModifiedBy = value;
					this.SendPropertyChanged("VC_ModifiedBy");
					this.OnVC_ModifiedByChanged();
				}
			}
		}
		
		public event PropertyChangingEventHandler PropertyChanging;
		
		public event PropertyChangedEventHandler PropertyChanged;
		
		/// <summary>
		/// This does nothing when no handler is attached. The shared args carry no property name.
		/// </summary>
		protected virtual void SendPropertyChanging()
		{
			if ((this.PropertyChanging != null))
			{
				this.PropertyChanging(this, emptyChangingEventArgs);
			}
		}
		
		/// <summary>
		/// This names the property that changed. A fresh args object is built per call.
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
