/*
 * Maps rows of dbo.tbl_Location to objects with a database-generated number, a client reference,
 * codes, a name and nullable active and deleted flags. Unlike the other entity classes, it raises
 * no property-change events. Its setters only skip equal values and call the partial hooks around
 * the write. No member is marked IsPrimaryKey. LINQ to SQL needs a key to insert, update or delete
 * an entity through a DataContext, so changes to this type cannot be submitted that way.
 */
namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Location")]
	public partial class tbl_Location
	{
		
		private int _N_ID;
		
		private decimal _N_ClientIDF;
		
		private string _VC_Facility_Code;
		
		private string _VC_Name;
		
		private string _VC_LocationCode;
		
		private System.Nullable<bool> _B_Is_Active;
		
		private System.Nullable<bool> _B_Is_Deleted;
		
		#region Extensibility Method Definitions
		/// <summary>
		/// These are optional partial hooks around each write. Where none is implemented, a call
		/// does nothing.
		/// </summary>
		partial void OnN_IDChanging(int value);
		partial void OnN_IDChanged();
		partial void OnN_ClientIDFChanging(decimal value);
		partial void OnN_ClientIDFChanged();
		partial void OnVC_Facility_CodeChanging(string value);
		partial void OnVC_Facility_CodeChanged();
		partial void OnVC_NameChanging(string value);
		partial void OnVC_NameChanged();
		partial void OnVC_LocationCodeChanging(string value);
		partial void OnVC_LocationCodeChanged();
		partial void OnB_Is_ActiveChanging(System.Nullable<bool> value);
		partial void OnB_Is_ActiveChanged();
		partial void OnB_Is_DeletedChanging(System.Nullable<bool> value);
		partial void OnB_Is_DeletedChanged();
		#endregion
		
		public tbl_Location()
		{
		}
		
		/// <summary>
		/// AutoSync.Always makes LINQ to SQL reread this database-generated value after both
		/// inserts and updates. It is IDENTITY but not a key, so it does not identify the object
		/// for change tracking.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_ID", AutoSync=AutoSync.Always, DbType="Int NOT NULL IDENTITY", IsDbGenerated=true)]
		public int N_ID
		{
			get
			{
				return this._N_ID;
			}
			set
			{
				// Equal values return at once, so the hooks run only on a real change. With no
				// change events on this class, a DataContext can only find edits by comparing the
				// object with a copy of the row it loaded.
				if ((this._N_ID != value))
				{
					this.OnN_IDChanging(value);
					this._N_ID = value;
					this.OnN_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_ClientIDF", DbType="Decimal(18,0) NOT NULL")]
		public decimal N_ClientIDF
		{
			get
			{
				return this._N_ClientIDF;
			}
			set
			{
				if ((this._N_ClientIDF != value))
				{
					this.OnN_ClientIDFChanging(value);
					this._N_ClientIDF = value;
					this.OnN_ClientIDFChanged();
				}
			}
		}
		
		/// <summary>
		/// The column is NOT NULL with at most 50 characters. The setter accepts null and longer
		/// strings, so only the database refuses them.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Facility_Code", DbType="VarChar(50) NOT NULL", CanBeNull=false)]
		public string VC_Facility_Code
		{
			get
			{
				return this._VC_Facility_Code;
			}
			set
			{
				if ((this._VC_Facility_Code != value))
				{
					this.OnVC_Facility_CodeChanging(value);
					this._VC_Facility_Code = value;
					this.OnVC_Facility_CodeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Name", DbType="VarChar(100) NOT NULL", CanBeNull=false)]
		public string VC_Name
		{
			get
			{
				return this._VC_Name;
			}
			set
			{
				if ((this._VC_Name != value))
				{
					this.OnVC_NameChanging(value);
					this._VC_Name = value;
					this.OnVC_NameChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_LocationCode", DbType="VarChar(100) NOT NULL", CanBeNull=false)]
		public string VC_LocationCode
		{
			get
			{
				return this._VC_LocationCode;
			}
			set
			{
				if ((this._VC_LocationCode != value))
				{
					this.OnVC_LocationCodeChanging(value);
					this._VC_LocationCode = value;
					this.OnVC_LocationCodeChanged();
				}
			}
		}
		
		/// <summary>
		/// This mirrors a nullable bit. null, true and false are three distinct states, and null
		/// compared with false counts as a change.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Active", DbType="Bit")]
		public System.Nullable<bool> B_Is_Active
		{
			get
			{
				return this._B_Is_Active;
			}
			set
			{
				if ((this._B_Is_Active != value))
				{
					this.OnB_Is_ActiveChanging(value);
					this._B_Is_Active = value;
					this.OnB_Is_ActiveChanged();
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
				if ((this._B_Is_Deleted != value))
				{
					this.OnB_Is_DeletedChanging(value);
					this._B_Is_Deleted = value;
					this.OnB_Is_DeletedChanged();
				}
			}
		}
	}
}
