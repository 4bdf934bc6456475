/*
 * Maps one row of dbo.tbl_Language for LINQ to SQL, with a database-generated ID and an optional
 * link to a client. ClientID is a nullable foreign key mirrored by the tbl_In_Client association.
 * After that association is loaded or assigned, the key can change only through it, and the
 * association setter keeps the client's tbl_Languages collection in step.
 */
#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.ComponentModel;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Language")]
	public class tbl_Language : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _ID;
		
		private System.Nullable<decimal> _ClientID;
		
		private EntityRef<tbl_In_Client> _tbl_In_Client;
		
		public tbl_Language()
		{
			this._tbl_In_Client = default(EntityRef<tbl_In_Client>);
		}
		
		/// <summary>
		/// The database assigns the identity value on insert, and AutoSync.OnInsert reads it back
		/// into ID after SubmitChanges.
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
				if ((this._ID != value))
				{
					this.SendPropertyChanging();
					this._ID = value;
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
					// Throws if a client reference is already loaded or assigned, so the key and
					// reference cannot disagree.
					if (this._tbl_In_Client.HasLoadedOrAssignedValue)
					{
						throw new System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException();
					}
					this.SendPropertyChanging();
					this._ClientID = value;
					this.SendPropertyChanged("ClientID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_In_Client_tbl_Language", Storage="_tbl_In_Client", ThisKey="ClientID", OtherKey="N_Client_ID", IsForeignKey=true)]
		public tbl_In_Client tbl_In_Client
		{
			get
			{
				return this._tbl_In_Client.Entity;
			}
			set
			{
				tbl_In_Client previousValue = this._tbl_In_Client.Entity;
				// This also runs while the reference is unloaded, which marks it as assigned even
				// when the value is null.
				if (((previousValue != value) 
							|| (this._tbl_In_Client.HasLoadedOrAssignedValue == false)))
				{
					this.SendPropertyChanging();
					if ((previousValue != null))
					{
						// Clearing first means any call back to this setter during Remove sees
						// null on both sides and does nothing.
						this._tbl_In_Client.Entity = null;
						previousValue.tbl_Languages.Remove(this);
					}
					this._tbl_In_Client.Entity = value;
					if ((value != null))
					{
						value.tbl_Languages.Add(this);
						// A client with N_Client_ID 7 sets ClientID to 7, written to the field
						// directly to skip the throwing setter.
						this._ClientID = value.N_Client_ID;
					}
					else
					{
						// Because the key is nullable, detaching leaves ClientID null rather than
						// 0.
						this._ClientID = default(Nullable<decimal>);
					}
					this.SendPropertyChanged("tbl_In_Client");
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
