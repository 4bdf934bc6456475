/*
 * Maps each row of dbo.tbl_EB_ICD_Master, a per-client list of codes with descriptions and two bit
 * flags, to a change-tracked LINQ to SQL object. Loaded values go straight into the private
 * Storage fields without running the setters. A code assignment that changes a value calls the
 * Changing hook, raises PropertyChanging, stores the value, raises PropertyChanged with the member
 * name, then calls the Changed hook. Implementing INotifyPropertyChanging lets a DataContext track
 * edits from the events instead of from a saved copy of each loaded row.
 */
namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_EB_ICD_Master")]
	public partial class tbl_EB_ICD_Master : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		/// <summary>
		/// This is shared by every object of the class and reused for each changing notice. Its
		/// name is empty, so it signals only that something on the object will change.
		/// </summary>
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_Id;
		
		private string _VC_ICD_Code;
		
		private string _VC_Description;
		
		private decimal _N_ClientId;
		
		private bool _B_InActive;
		
		private bool _B_Is_Deleted;
		
		private System.Nullable<System.DateTime> _SDT_CreatedOn;
		
		private System.Nullable<System.DateTime> _SDT_ModifiedOn;
		
		private string _VC_Createdby;
		
		private string _VC_ModifiedBy;
		
		#region Extensibility Method Definitions
		/// <summary>
		/// These are optional partial hooks. A Changing hook sees the incoming value before it is
		/// stored, and a Changed hook runs after the events. Where no body exists, a call does
		/// nothing.
		/// </summary>
		partial void OnN_IdChanging(decimal value);
		partial void OnN_IdChanged();
		partial void OnVC_ICD_CodeChanging(string value);
		partial void OnVC_ICD_CodeChanged();
		partial void OnVC_DescriptionChanging(string value);
		partial void OnVC_DescriptionChanged();
		partial void OnN_ClientIdChanging(decimal value);
		partial void OnN_ClientIdChanged();
		partial void OnB_InActiveChanging(bool value);
		partial void OnB_InActiveChanged();
		partial void OnB_Is_DeletedChanging(bool value);
		partial void OnB_Is_DeletedChanged();
		partial void OnSDT_CreatedOnChanging(System.Nullable<System.DateTime> value);
		partial void OnSDT_CreatedOnChanged();
		partial void OnSDT_ModifiedOnChanging(System.Nullable<System.DateTime> value);
		partial void OnSDT_ModifiedOnChanged();
		partial void OnVC_CreatedbyChanging(string value);
		partial void OnVC_CreatedbyChanged();
		partial void OnVC_ModifiedByChanging(string value);
		partial void OnVC_ModifiedByChanged();
		#endregion
		
		public tbl_EB_ICD_Master()
		{
		}
		
		/// <summary>
		/// This is the primary key, filled by the database as an IDENTITY. AutoSync.OnInsert reads
		/// the generated value back after insert, so new objects hold 0 until submitted.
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
				// Decimal comparison ignores scale. If 3 is stored, assigning 3.00m counts as
				// equal, raises nothing and leaves the stored value as it was.
				if ((this._N_Id != value))
				{
					this.OnN_IdChanging(value);
					this.SendPropertyChanging();
					this._N_Id = value;
					this.SendPropertyChanged("N_Id");
					this.OnN_IdChanged();
				}
			}
		}
		
		/// <summary>
		/// The column is NOT NULL with at most 20 characters. The setter takes null or longer
		/// strings without complaint, so such values are refused only when the row is written.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_ICD_Code", DbType="VarChar(20) NOT NULL", CanBeNull=false)]
		public string VC_ICD_Code
		{
			get
			{
				return this._VC_ICD_Code;
			}
			set
			{
				if ((this._VC_ICD_Code != value))
				{
					this.OnVC_ICD_CodeChanging(value);
					this.SendPropertyChanging();
					this._VC_ICD_Code = value;
					this.SendPropertyChanged("VC_ICD_Code");
					this.OnVC_ICD_CodeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Description", DbType="VarChar(200) NOT NULL", CanBeNull=false)]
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
					this.OnVC_DescriptionChanging(value);
					this.SendPropertyChanging();
					this._VC_Description = value;
					this.SendPropertyChanged("VC_Description");
					this.OnVC_DescriptionChanged();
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
		/// bool cannot be null, so a new object starts with false. Inserting it without setting
		/// this writes 0, not a database default.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_InActive", DbType="Bit NOT NULL")]
		public bool B_InActive
		{
			get
			{
				return this._B_InActive;
			}
			set
			{
				if ((this._B_InActive != value))
				{
					this.OnB_InActiveChanging(value);
					this.SendPropertyChanging();
					this._B_InActive = value;
					this.SendPropertyChanged("B_InActive");
					this.OnB_InActiveChanged();
				}
			}
		}
		
		/// <summary>
		/// This is a separate flag from B_InActive, and both start as false on a new object. A
		/// query that wants only live rows has to test each flag it cares about.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Deleted", DbType="Bit NOT NULL")]
		public bool B_Is_Deleted
		{
			get
			{
				return this._B_Is_Deleted;
			}
			set
			{
				if ((this._B_Is_Deleted != value))
				{
					this.OnB_Is_DeletedChanging(value);
					this.SendPropertyChanging();
					this._B_Is_Deleted = value;
					this.SendPropertyChanged("B_Is_Deleted");
					this.OnB_Is_DeletedChanged();
				}
			}
		}
		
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
		
		/// <summary>
		/// This maps to smalldatetime, so seconds are dropped and dates outside 1900-01-01 to
		/// 2079-06-06 are refused by SQL Server.
		/// </summary>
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
		/// This is skipped when no handler is attached. It is raised before the field changes so a
		/// tracker sees the old state.
		/// </summary>
		protected virtual void SendPropertyChanging()
		{
			if ((this.PropertyChanging != null))
			{
				this.PropertyChanging(this, emptyChangingEventArgs);
			}
		}
		
		/// <summary>
		/// This carries the property name so listeners can tell which member changed.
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
