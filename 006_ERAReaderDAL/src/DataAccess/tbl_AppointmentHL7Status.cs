/*
 * Maps rows of dbo.tbl_AppointmentHL7Status to objects for LINQ to SQL. Each row holds client,
 * appointment and patient numbers along with the last request, success and modification details.
 * Unlike the plain row classes beside it, this class has a primary key and reports edits. Every
 * setter whose value differs first calls SendPropertyChanging, then stores the value, then calls
 * SendPropertyChanged with the property's name. A DataContext that loads a row subscribes to
 * PropertyChanging, so it can keep the original values and include the row in the next
 * SubmitChanges. PropertyChanged tells any other listener that the new value is in place.
 */
namespace ERAReader.DAL.DataAccess
{
    using System;
    using System.ComponentModel;
    using System.Data;
    using System.Data.Linq;
    using System.Data.Linq.Mapping;

    /// <summary>
    /// Implementing INotifyPropertyChanging lets LINQ to SQL skip copying every loaded row up
    /// front. It copies a row only when this event first fires for it.
    /// </summary>
    [global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_AppointmentHL7Status")]
    public class tbl_AppointmentHL7Status : INotifyPropertyChanging, INotifyPropertyChanged
    {
		
		/// <summary>
		/// One shared args object with an empty property name serves every PropertyChanging event,
		/// so raising it allocates nothing. As a result, listeners cannot tell from it which
		/// property is changing.
		/// </summary>
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _ID;
		
		private System.Nullable<decimal> _ClientID;
		
		private System.Nullable<decimal> _AppointmentID;
		
		private System.Nullable<System.DateTime> _LastRequestTime;
		
		private string _LastModifiedFile;
		
		private System.Nullable<System.Guid> _ControlMessageId;
		
		private System.Nullable<System.DateTime> _LastSuccessTime;
		
		private System.Nullable<int> _LastAppointmentStatus;
		
		private System.Nullable<System.DateTime> _LastStartDate;
		
		private System.Nullable<decimal> _LastProviderID;
		
		private System.Nullable<decimal> _LastLocationID;
		
		private System.Nullable<bool> _IsAppointmentChanged;
		
		private System.Nullable<decimal> _PatientID;
		
		public tbl_AppointmentHL7Status()
		{
		}
		
		/// <summary>
		/// ID is the primary key LINQ to SQL uses to find rows for updates and deletes. The
		/// database generates it on insert, and AutoSync.OnInsert copies it back into this field
		/// after an insert only, not after updates.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal ID
		{
			get
			{
				return this._ID;
			}
			set
			{
				// Assigning the same value raises neither event, so the row is not marked as
				// changed.
				if ((this._ID != value))
				{
					// PropertyChanging must fire before the field changes, while the old value is
					// still readable, so a tracker can save it. Swapping the order would record
					// the new value as the original.
					this.SendPropertyChanging();
					this._ID = value;
					// The string must match the property name exactly, since listeners use it to
					// know which property changed.
					this.SendPropertyChanged("ID");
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AppointmentID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> AppointmentID
		{
			get
			{
				return this._AppointmentID;
			}
			set
			{
				if ((this._AppointmentID != value))
				{
					this.SendPropertyChanging();
					this._AppointmentID = value;
					this.SendPropertyChanged("AppointmentID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_LastRequestTime", DbType="DateTime")]
		public System.Nullable<System.DateTime> LastRequestTime
		{
			get
			{
				return this._LastRequestTime;
			}
			set
			{
				if ((this._LastRequestTime != value))
				{
					this.SendPropertyChanging();
					this._LastRequestTime = value;
					this.SendPropertyChanged("LastRequestTime");
				}
			}
		}
		
		/// <summary>
		/// VarChar(MAX) has no declared length, unlike the other string columns in these tables.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_LastModifiedFile", DbType="VarChar(MAX)")]
		public string LastModifiedFile
		{
			get
			{
				return this._LastModifiedFile;
			}
			set
			{
				if ((this._LastModifiedFile != value))
				{
					this.SendPropertyChanging();
					this._LastModifiedFile = value;
					this.SendPropertyChanged("LastModifiedFile");
				}
			}
		}
		
		/// <summary>
		/// ControlMessageId maps a SQL UniqueIdentifier to a nullable Guid, with null standing for
		/// a NULL column.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ControlMessageId", DbType="UniqueIdentifier")]
		public System.Nullable<System.Guid> ControlMessageId
		{
			get
			{
				return this._ControlMessageId;
			}
			set
			{
				if ((this._ControlMessageId != value))
				{
					this.SendPropertyChanging();
					this._ControlMessageId = value;
					this.SendPropertyChanged("ControlMessageId");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_LastSuccessTime", DbType="DateTime")]
		public System.Nullable<System.DateTime> LastSuccessTime
		{
			get
			{
				return this._LastSuccessTime;
			}
			set
			{
				if ((this._LastSuccessTime != value))
				{
					this.SendPropertyChanging();
					this._LastSuccessTime = value;
					this.SendPropertyChanged("LastSuccessTime");
				}
			}
		}
		
		/// <summary>
		/// LastAppointmentStatus is a nullable Int; for nullable fields the lifted != counts null
		/// to null as no change.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_LastAppointmentStatus", DbType="Int")]
		public System.Nullable<int> LastAppointmentStatus
		{
			get
			{
				return this._LastAppointmentStatus;
			}
			set
			{
				if ((this._LastAppointmentStatus != value))
				{
					this.SendPropertyChanging();
					this._LastAppointmentStatus = value;
					this.SendPropertyChanged("LastAppointmentStatus");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_LastStartDate", DbType="DateTime")]
		public System.Nullable<System.DateTime> LastStartDate
		{
			get
			{
				return this._LastStartDate;
			}
			set
			{
				if ((this._LastStartDate != value))
				{
					this.SendPropertyChanging();
					this._LastStartDate = value;
					this.SendPropertyChanged("LastStartDate");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_LastProviderID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> LastProviderID
		{
			get
			{
				return this._LastProviderID;
			}
			set
			{
				if ((this._LastProviderID != value))
				{
					this.SendPropertyChanging();
					this._LastProviderID = value;
					this.SendPropertyChanged("LastProviderID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_LastLocationID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> LastLocationID
		{
			get
			{
				return this._LastLocationID;
			}
			set
			{
				if ((this._LastLocationID != value))
				{
					this.SendPropertyChanging();
					this._LastLocationID = value;
					this.SendPropertyChanged("LastLocationID");
				}
			}
		}
		
		/// <summary>
		/// IsAppointmentChanged maps a nullable Bit, so it has three states: true, false and null
		/// for NULL.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_IsAppointmentChanged", DbType="Bit")]
		public System.Nullable<bool> IsAppointmentChanged
		{
			get
			{
				return this._IsAppointmentChanged;
			}
			set
			{
				if ((this._IsAppointmentChanged != value))
				{
					this.SendPropertyChanging();
					this._IsAppointmentChanged = value;
					this.SendPropertyChanged("IsAppointmentChanged");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PatientID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> PatientID
		{
			get
			{
				return this._PatientID;
			}
			set
			{
				if ((this._PatientID != value))
				{
					this.SendPropertyChanging();
					this._PatientID = value;
					this.SendPropertyChanged("PatientID");
				}
			}
		}
		
		public event PropertyChangingEventHandler PropertyChanging;
		
		public event PropertyChangedEventHandler PropertyChanged;
		
		/// <summary>
		/// This method is virtual so a derived class can add work around the notification. Each
		/// setter calls it before writing its field.
		/// </summary>
		protected virtual void SendPropertyChanging()
		{
			// With no subscriber, as for an object no DataContext or listener has attached to, the
			// event is null and nothing is raised.
			if ((this.PropertyChanging != null))
			{
				this.PropertyChanging(this, emptyChangingEventArgs);
			}
		}
		
		/// <summary>
		/// Each setter calls this after storing its new value, passing its own property name.
		/// </summary>
		protected virtual void SendPropertyChanged(String propertyName)
		{
			if ((this.PropertyChanged != null))
			{
				// A new PropertyChangedEventArgs is made per call because, unlike the changing
				// event, each one carries the changed property's name.
				this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
			}
		}
    }
}
