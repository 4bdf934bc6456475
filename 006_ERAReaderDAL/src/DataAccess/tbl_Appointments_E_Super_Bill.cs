/*
 * Maps each row of the dbo.tbl_Appointments_E_Super_Bill table to an object that LINQ to SQL can
 * query, insert and update. Every mapped property keeps its value in a private field named in its
 * ColumnAttribute Storage. LINQ to SQL fills those fields directly when it loads a row and does
 * not call the setters. When code assigns a new value, the setter first runs a partial hook and
 * raises PropertyChanging, then stores the value, raises PropertyChanged with the property name,
 * and runs a second hook. Because the class implements INotifyPropertyChanging, a DataContext can
 * learn of pending edits from the event instead of comparing against a saved copy.
 */
namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Appointments_E_Super_Bill")]
	public partial class tbl_Appointments_E_Super_Bill : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		/// <summary>
		/// One instance is shared by every PropertyChanging event of every object of this class, so
		/// no new object is allocated per assignment. Its property name is empty, so listeners
		/// learn only that this object is about to change, not which member.
		/// </summary>
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_Id;
		
		private decimal _N_Appointment_IdF;
		
		private decimal _N_ClientId;
		
		private string _VC_Billing_Notes;
		
		private string _CPT_Codes;
		
		private string _ICD_Codes;
		
		private System.Nullable<System.DateTime> _SDT_CreatedOn;
		
		private System.Nullable<System.DateTime> _SDT_ModifiedOn;
		
		private string _VC_Createdby;
		
		private string _VC_ModifiedBy;
		
		#region Extensibility Method Definitions
		/// <summary>
		/// These hooks have no body here. Calling a partial method that is never implemented does
		/// nothing. Another part of this partial class may implement any of them to check a value
		/// before it is stored, or to react after it is stored.
		/// </summary>
		partial void OnN_IdChanging(decimal value);
		partial void OnN_IdChanged();
		partial void OnN_Appointment_IdFChanging(decimal value);
		partial void OnN_Appointment_IdFChanged();
		partial void OnN_ClientIdChanging(decimal value);
		partial void OnN_ClientIdChanged();
		partial void OnVC_Billing_NotesChanging(string value);
		partial void OnVC_Billing_NotesChanged();
		partial void OnCPT_CodesChanging(string value);
		partial void OnCPT_CodesChanged();
		partial void OnICD_CodesChanging(string value);
		partial void OnICD_CodesChanged();
		partial void OnSDT_CreatedOnChanging(System.Nullable<System.DateTime> value);
		partial void OnSDT_CreatedOnChanged();
		partial void OnSDT_ModifiedOnChanging(System.Nullable<System.DateTime> value);
		partial void OnSDT_ModifiedOnChanged();
		partial void OnVC_CreatedbyChanging(string value);
		partial void OnVC_CreatedbyChanged();
		partial void OnVC_ModifiedByChanging(string value);
		partial void OnVC_ModifiedByChanged();
		#endregion
		
		public tbl_Appointments_E_Super_Bill()
		{
		}
		
		/// <summary>
		/// The database generates this key as an IDENTITY value. AutoSync.OnInsert makes LINQ to
		/// SQL read the new value back into _N_Id after the row is inserted, so a new object shows
		/// 0 until then.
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
				// Decimal equality compares numeric value, not scale. If 5 is stored, assigning
				// 5.0m matches, and the method returns without events, hooks or a write. Only a
				// real change reaches the tracker.
				if ((this._N_Id != value))
				{
					this.OnN_IdChanging(value);
					// This event has to fire while the field still holds its old value. A
					// DataContext listening to PropertyChanging can then record the object's
					// original state before it is overwritten.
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
		/// CanBeNull=false matches the NOT NULL column, but the setter still accepts null. A null
		/// left here is only refused when the row is written to the database. The column holds at
		/// most 2000 characters, and nothing here checks the length.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CPT_Codes", DbType="VarChar(2000) NOT NULL", CanBeNull=false)]
		public string CPT_Codes
		{
			get
			{
				return this._CPT_Codes;
			}
			set
			{
				if ((this._CPT_Codes != value))
				{
					this.OnCPT_CodesChanging(value);
					this.SendPropertyChanging();
					this._CPT_Codes = value;
					this.SendPropertyChanged("CPT_Codes");
					this.OnCPT_CodesChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ICD_Codes", DbType="VarChar(2000) NOT NULL", CanBeNull=false)]
		public string ICD_Codes
		{
			get
			{
				return this._ICD_Codes;
			}
			set
			{
				if ((this._ICD_Codes != value))
				{
					this.OnICD_CodesChanging(value);
					this.SendPropertyChanging();
					this._ICD_Codes = value;
					this.SendPropertyChanged("ICD_Codes");
					this.OnICD_CodesChanged();
				}
			}
		}
		
		/// <summary>
		/// SQL Server smalldatetime covers 1900-01-01 through 2079-06-06 and keeps whole minutes.
		/// Seconds are lost on the way to the database, and dates outside that range are refused by
		/// the server. Null and null compare equal, so assigning null twice raises no events.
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
		/// The null check keeps this from failing when nothing has subscribed. It is virtual, so a
		/// derived class can change how the notice is raised.
		/// </summary>
		protected virtual void SendPropertyChanging()
		{
			if ((this.PropertyChanging != null))
			{
				this.PropertyChanging(this, emptyChangingEventArgs);
			}
		}
		
		/// <summary>
		/// Unlike the changing notice, this one carries the property's name, so bound listeners
		/// know which member to refresh. A new args object is created on each call.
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
