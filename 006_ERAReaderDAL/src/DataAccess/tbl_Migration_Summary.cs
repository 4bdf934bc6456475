/*
 * Maps rows of dbo.tbl_Migration_Summary through LINQ to SQL as a tracked entity. Each row holds
 * one client's migration record: a database-generated key, the client id, an optional date, and
 * paired total and migrated counts for patients, insurances, claims and transactions. Each setter
 * compares the new value with the stored one and, only when they differ, raises PropertyChanging,
 * writes the field, then raises PropertyChanged with the property's name. A DataContext uses these
 * events to record original values before an edit. The primary key lets it insert and update rows
 * of this type.
 */
namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;
	
	/// <summary>
	/// Implementing INotifyPropertyChanging lets a DataContext track this entity by notification,
	/// taking a snapshot only when an object is about to change. Without it, the context would have
	/// to keep copies of every loaded object.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Migration_Summary")]
	public class tbl_Migration_Summary : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		/// <summary>
		/// A single static args object is reused for every PropertyChanging raise. No allocation
		/// happens per set, and the args never name the specific property.
		/// </summary>
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private long _ID;
		
		private decimal _ClientID;
		
		private System.Nullable<System.DateTime> _MigrationDate;
		
		private System.Nullable<int> _TotalPatients;
		
		private System.Nullable<int> _MigratedPatients;
		
		private System.Nullable<int> _TotalInsurances;
		
		private System.Nullable<int> _MigratedInsurances;
		
		private System.Nullable<int> _TotalClaims;
		
		private System.Nullable<int> _MigratedClaims;
		
		private System.Nullable<int> _TotalTransactions;
		
		private System.Nullable<int> _MigratedTransactions;
		
		public tbl_Migration_Summary()
		{
		}
		
		/// <summary>
		/// ID is the primary key, and the database fills it from an IDENTITY BigInt. With
		/// AutoSync.OnInsert, LINQ to SQL writes the generated value back into _ID after
		/// SubmitChanges inserts the row, so a new object reads 0 until then.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ID", AutoSync=AutoSync.OnInsert, DbType="BigInt NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public long ID
		{
			get
			{
				return this._ID;
			}
			// The order matters. PropertyChanging must fire before the field is overwritten so a
			// listening change tracker can capture the old value. PropertyChanged carries the name
			// literal, which has to match the property name exactly.
			set
			{
				if ((this._ID != value))
				{
					this.SendPropertyChanging();
					this._ID = value;
					this.SendPropertyChanged("ID");
				}
			}
		}
		
		/// <summary>
		/// ClientID is NOT NULL and non-nullable here. An object left with its default is saved
		/// with ClientID 0 rather than being rejected as null.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ClientID", DbType="Decimal(18,0) NOT NULL")]
		public decimal ClientID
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
		
		/// <summary>
		/// With a nullable DateTime, moving from null to a date, or from a date to null, counts as
		/// a change. Each such move raises both events.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_MigrationDate", DbType="DateTime")]
		public System.Nullable<System.DateTime> MigrationDate
		{
			get
			{
				return this._MigrationDate;
			}
			set
			{
				if ((this._MigrationDate != value))
				{
					this.SendPropertyChanging();
					this._MigrationDate = value;
					this.SendPropertyChanged("MigrationDate");
				}
			}
		}
		
		/// <summary>
		/// For example, if TotalPatients is null and is set to 5, then null != 5 holds. That raises
		/// PropertyChanging, stores 5 and raises PropertyChanged("TotalPatients"). Setting 5 again
		/// raises nothing.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_TotalPatients", DbType="Int")]
		public System.Nullable<int> TotalPatients
		{
			get
			{
				return this._TotalPatients;
			}
			set
			{
				if ((this._TotalPatients != value))
				{
					this.SendPropertyChanging();
					this._TotalPatients = value;
					this.SendPropertyChanged("TotalPatients");
				}
			}
		}
		
		/// <summary>
		/// No code links a Migrated count to its Total. A migrated value above the total, or one
		/// with a null total, is stored as given.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_MigratedPatients", DbType="Int")]
		public System.Nullable<int> MigratedPatients
		{
			get
			{
				return this._MigratedPatients;
			}
			set
			{
				if ((this._MigratedPatients != value))
				{
					this.SendPropertyChanging();
					this._MigratedPatients = value;
					this.SendPropertyChanged("MigratedPatients");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_TotalInsurances", DbType="Int")]
		public System.Nullable<int> TotalInsurances
		{
			get
			{
				return this._TotalInsurances;
			}
			set
			{
				if ((this._TotalInsurances != value))
				{
					this.SendPropertyChanging();
					this._TotalInsurances = value;
					this.SendPropertyChanged("TotalInsurances");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_MigratedInsurances", DbType="Int")]
		public System.Nullable<int> MigratedInsurances
		{
			get
			{
				return this._MigratedInsurances;
			}
			set
			{
				if ((this._MigratedInsurances != value))
				{
					this.SendPropertyChanging();
					this._MigratedInsurances = value;
					this.SendPropertyChanged("MigratedInsurances");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_TotalClaims", DbType="Int")]
		public System.Nullable<int> TotalClaims
		{
			get
			{
				return this._TotalClaims;
			}
			set
			{
				if ((this._TotalClaims != value))
				{
					this.SendPropertyChanging();
					this._TotalClaims = value;
					this.SendPropertyChanged("TotalClaims");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_MigratedClaims", DbType="Int")]
		public System.Nullable<int> MigratedClaims
		{
			get
			{
				return this._MigratedClaims;
			}
			set
			{
				if ((this._MigratedClaims != value))
				{
					this.SendPropertyChanging();
					this._MigratedClaims = value;
					this.SendPropertyChanged("MigratedClaims");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_TotalTransactions", DbType="Int")]
		public System.Nullable<int> TotalTransactions
		{
			get
			{
				return this._TotalTransactions;
			}
			set
			{
				if ((this._TotalTransactions != value))
				{
					this.SendPropertyChanging();
					this._TotalTransactions = value;
					this.SendPropertyChanged("TotalTransactions");
				}
			}
		}

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_MigratedTransactions", DbType = "Int")]
		public System.Nullable<int> MigratedTransactions
		{
			get
			{
				return this._MigratedTransactions;
			}
			set
			{
				if ((this._MigratedTransactions != value))
				{
					this.SendPropertyChanging();
					this._MigratedTransactions = value;
					this.SendPropertyChanged("MigratedTransactions");
				}
			}
		}
		
		public event PropertyChangingEventHandler PropertyChanging;
		
		public event PropertyChangedEventHandler PropertyChanged;
		
		/// <summary>
		/// The event is raised only when at least one handler is subscribed. Without listeners the
		/// setters just assign. Subclasses may override this to add behaviour before each change.
		/// </summary>
		protected virtual void SendPropertyChanging()
		{
			if ((this.PropertyChanging != null))
			{
				this.PropertyChanging(this, emptyChangingEventArgs);
			}
		}
		
		/// <summary>
		/// A new args object is built per call so the handler learns which property changed. When
		/// there are no subscribers, nothing is allocated.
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
