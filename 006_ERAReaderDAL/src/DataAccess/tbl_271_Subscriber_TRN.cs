/*
 * Maps rows of dbo.tbl_271_Subscriber_TRN, four TRN columns and VC_User_ID, to objects for LINQ to
 * SQL. LINQ to SQL loads each column into the private field named by Storage and bypasses the
 * property setters.
 */
namespace ERAReader.DAL.DataAccess
{
    using System.Data.Linq;
    using System.Data.Linq.Mapping;

    /// <summary>
    /// No member carries IsPrimaryKey, so rows of this type can be read through LINQ to SQL but not
    /// inserted, updated or deleted by it.
    /// </summary>
    [global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_271_Subscriber_TRN")]
    public class tbl_271_Subscriber_TRN
    {
		
		private string _TRN_01;
		
		private string _TRN_02;
		
		private string _TRN_03;
		
		private string _TRN_04;
		
		private string _VC_User_ID;
		
		public tbl_271_Subscriber_TRN()
		{
		}
		
		/// <summary>
		/// Every column here is a nullable VarChar(50). The length is declared for the database
		/// only and is not enforced by the property.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_TRN_01", DbType="VarChar(50)")]
		public string TRN_01
		{
			get
			{
				return this._TRN_01;
			}
			set
			{
				if ((this._TRN_01 != value))
				{
					this._TRN_01 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_TRN_02", DbType="VarChar(50)")]
		public string TRN_02
		{
			get
			{
				return this._TRN_02;
			}
			set
			{
				if ((this._TRN_02 != value))
				{
					this._TRN_02 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_TRN_03", DbType="VarChar(50)")]
		public string TRN_03
		{
			get
			{
				return this._TRN_03;
			}
			set
			{
				if ((this._TRN_03 != value))
				{
					this._TRN_03 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_TRN_04", DbType="VarChar(50)")]
		public string TRN_04
		{
			get
			{
				return this._TRN_04;
			}
			set
			{
				if ((this._TRN_04 != value))
				{
					this._TRN_04 = value;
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
