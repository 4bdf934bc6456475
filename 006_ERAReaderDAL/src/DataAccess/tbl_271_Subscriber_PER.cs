/*
 * Maps rows of the dbo.tbl_271_Subscriber_PER table to objects for LINQ to SQL. A DataContext
 * reads each column straight into the private field named by its Storage setting, skipping the
 * property setters, and callers then read or change the values through the public properties.
 * Every column is a nullable VarChar(50) string, and the class raises no change notifications.
 */
namespace ERAReader.DAL.DataAccess
{
    using System.Data.Linq;
    using System.Data.Linq.Mapping;

    /// <summary>
    /// No column is marked IsPrimaryKey, so LINQ to SQL can query this type but throws if asked to
    /// insert, update or delete rows of it through a DataContext.
    /// </summary>
    [global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_271_Subscriber_PER")]
    public class tbl_271_Subscriber_PER
    {
		
		/// <summary>
		/// The eight PER columns and the user ID each live in a private field that LINQ to SQL
		/// fills directly when it loads a row.
		/// </summary>
		private string _PER_01;
		
		private string _PER_02;
		
		private string _PER_03;
		
		private string _PER_04;
		
		private string _PER_05;
		
		private string _PER_06;
		
		private string _PER_07;
		
		private string _PER_08;
		
		private string _VC_User_ID;
		
		public tbl_271_Subscriber_PER()
		{
		}
		
		/// <summary>
		/// The VarChar(50) length is declared for the database only. The property itself accepts a
		/// longer string, and only SQL Server applies the limit.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PER_01", DbType="VarChar(50)")]
		public string PER_01
		{
			get
			{
				return this._PER_01;
			}
			set
			{
				// String != compares by value, so assigning an equal string, or null over null,
				// leaves the field as it was. Nothing else in this class depends on the check.
				if ((this._PER_01 != value))
				{
					this._PER_01 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PER_02", DbType="VarChar(50)")]
		public string PER_02
		{
			get
			{
				return this._PER_02;
			}
			set
			{
				if ((this._PER_02 != value))
				{
					this._PER_02 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PER_03", DbType="VarChar(50)")]
		public string PER_03
		{
			get
			{
				return this._PER_03;
			}
			set
			{
				if ((this._PER_03 != value))
				{
					this._PER_03 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PER_04", DbType="VarChar(50)")]
		public string PER_04
		{
			get
			{
				return this._PER_04;
			}
			set
			{
				if ((this._PER_04 != value))
				{
					this._PER_04 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PER_05", DbType="VarChar(50)")]
		public string PER_05
		{
			get
			{
				return this._PER_05;
			}
			set
			{
				if ((this._PER_05 != value))
				{
					this._PER_05 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PER_06", DbType="VarChar(50)")]
		public string PER_06
		{
			get
			{
				return this._PER_06;
			}
			set
			{
				if ((this._PER_06 != value))
				{
					this._PER_06 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PER_07", DbType="VarChar(50)")]
		public string PER_07
		{
			get
			{
				return this._PER_07;
			}
			set
			{
				if ((this._PER_07 != value))
				{
					this._PER_07 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PER_08", DbType="VarChar(50)")]
		public string PER_08
		{
			get
			{
				return this._PER_08;
			}
			set
			{
				if ((this._PER_08 != value))
				{
					this._PER_08 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_ID", DbType="VarChar(50)")]
		public string VC_User_ID
		{
			get
			{
				return this._VC_User_ID;
			}
			set
			{
				if ((this._VC_User_ID != value))
				{
					this._VC_User_ID = value;
				}
			}
		}
    }
}
