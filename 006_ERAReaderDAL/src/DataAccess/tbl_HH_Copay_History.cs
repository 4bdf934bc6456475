/*
 * Maps one row of dbo.tbl_HH_Copay_History for LINQ to SQL. Each row is a copay balance for one
 * patient, one provider and one appointment date. Every setter raises PropertyChanging before it
 * stores a value and PropertyChanged after, and only when the value differs, so change tracking
 * sees the old value first. PatientID and ProviderID are foreign keys mirrored by the tbl_Patient
 * and tbl_In_Client_Provider associations. Once an association is loaded or assigned, its key can
 * change only through that association. UpdateCopayBalance sets ID and both keys directly on a new
 * row, which works because a fresh object has no loaded association.
 */
#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.ComponentModel;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_HH_Copay_History")]
	public class tbl_HH_Copay_History : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		/// <summary>
		/// One shared instance with an empty property name serves every PropertyChanging event, so
		/// listeners learn that something is changing but not what.
		/// </summary>
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		/// <summary>
		/// The ID is not database-generated, so it must be set before insert; UpdateCopayBalance
		/// uses 1 for an empty table and otherwise the table maximum plus 1.
		/// </summary>
		private decimal _ID;
		
		private decimal _PatientID;
		
		private decimal _ProviderID;
		
		private System.DateTime _AppointmentDate;
		
		private System.Nullable<decimal> _CoPayBalance;
		
		/// <summary>
		/// Its default state counts as neither loaded nor assigned, which is what lets the key
		/// setters run on a new object.
		/// </summary>
		private EntityRef<tbl_Patient> _tbl_Patient;
		
		private EntityRef<tbl_In_Client_Provider> _tbl_In_Client_Provider;
		
		public tbl_HH_Copay_History()
		{
			this._tbl_Patient = default(EntityRef<tbl_Patient>);
			this._tbl_In_Client_Provider = default(EntityRef<tbl_In_Client_Provider>);
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ID", DbType="Decimal(18,0) NOT NULL", IsPrimaryKey=true)]
		public decimal ID
		{
			get
			{
				return this._ID;
			}
			set
			{
				// An equal value raises no events, so the row is not marked as changed.
				if ((this._ID != value))
				{
					this.SendPropertyChanging();
					this._ID = value;
					this.SendPropertyChanged("ID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PatientID", DbType="Decimal(18,0) NOT NULL")]
		public decimal PatientID
		{
			get
			{
				return this._PatientID;
			}
			set
			{
				if ((this._PatientID != value))
				{
					// After the patient reference is loaded or assigned, a direct key change would
					// disagree with it, so the setter throws instead.
					if (this._tbl_Patient.HasLoadedOrAssignedValue)
					{
						throw new System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException();
					}
					this.SendPropertyChanging();
					this._PatientID = value;
					this.SendPropertyChanged("PatientID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ProviderID", DbType="Decimal(18,0) NOT NULL")]
		public decimal ProviderID
		{
			get
			{
				return this._ProviderID;
			}
			set
			{
				if ((this._ProviderID != value))
				{
					if (this._tbl_In_Client_Provider.HasLoadedOrAssignedValue)
					{
						throw new System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException();
					}
					this.SendPropertyChanging();
					this._ProviderID = value;
					this.SendPropertyChanged("ProviderID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AppointmentDate", DbType="DateTime NOT NULL")]
		public System.DateTime AppointmentDate
		{
			get
			{
				return this._AppointmentDate;
			}
			set
			{
				if ((this._AppointmentDate != value))
				{
					this.SendPropertyChanging();
					this._AppointmentDate = value;
					this.SendPropertyChanged("AppointmentDate");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CoPayBalance", DbType="Money")]
		public System.Nullable<decimal> CoPayBalance
		{
			get
			{
				return this._CoPayBalance;
			}
			set
			{
				if ((this._CoPayBalance != value))
				{
					this.SendPropertyChanging();
					this._CoPayBalance = value;
					this.SendPropertyChanged("CoPayBalance");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_Patient_tbl_HH_Copay_History", Storage="_tbl_Patient", ThisKey="PatientID", OtherKey="N_Patient_ID", IsForeignKey=true)]
		public tbl_Patient tbl_Patient
		{
			get
			{
				return this._tbl_Patient.Entity;
			}
			set
			{
				tbl_Patient previousValue = this._tbl_Patient.Entity;
				// The setter also runs when the reference is still unloaded, even if null is
				// assigned over null, so that the reference becomes assigned.
				if (((previousValue != value) 
							|| (this._tbl_Patient.HasLoadedOrAssignedValue == false)))
				{
					this.SendPropertyChanging();
					if ((previousValue != null))
					{
						// The reference is cleared before Remove, so any call back into this
						// setter with null finds nothing to change and stops.
						this._tbl_Patient.Entity = null;
						previousValue.tbl_HH_Copay_Histories.Remove(this);
					}
					this._tbl_Patient.Entity = value;
					if ((value != null))
					{
						value.tbl_HH_Copay_Histories.Add(this);
						// The field is written directly because the PatientID setter would now
						// throw. Assigning a patient whose N_Patient_ID is 42 sets the key to 42
						// and adds this row to that patient's collection.
						this._PatientID = value.N_Patient_ID;
					}
					else
					{
						// Detaching sets the non-nullable key to 0.
						this._PatientID = default(decimal);
					}
					this.SendPropertyChanged("tbl_Patient");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_Provider_tbl_HH_Copay_History", Storage="_tbl_In_Client_Provider", ThisKey="ProviderID", OtherKey="N_PRO_ID", IsForeignKey=true)]
		public tbl_In_Client_Provider tbl_In_Client_Provider
		{
			get
			{
				return this._tbl_In_Client_Provider.Entity;
			}
			set
			{
				tbl_In_Client_Provider previousValue = this._tbl_In_Client_Provider.Entity;
				if (((previousValue != value) 
							|| (this._tbl_In_Client_Provider.HasLoadedOrAssignedValue == false)))
				{
					this.SendPropertyChanging();
					if ((previousValue != null))
					{
						this._tbl_In_Client_Provider.Entity = null;
						previousValue.tbl_HH_Copay_Histories.Remove(this);
					}
					this._tbl_In_Client_Provider.Entity = value;
					if ((value != null))
					{
						value.tbl_HH_Copay_Histories.Add(this);
						// This mirrors the patient case: the provider's N_PRO_ID becomes
						// ProviderID without going through its throwing setter.
						this._ProviderID = value.N_PRO_ID;
					}
					else
					{
						this._ProviderID = default(decimal);
					}
					this.SendPropertyChanged("tbl_In_Client_Provider");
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
				// Unlike the changing event, this one names the property, such as "CoPayBalance"
				// or "tbl_Patient".
				this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
			}
		}
	}
}
