/*
 * Maps rows of dbo.tbl_271_Subscriber_REF to plain objects that LINQ to SQL fills through the
 * private Storage fields rather than the setters. Each row has three REF columns plus VC_User_ID,
 * all nullable VarChar(50).
 */
namespace ERAReader.DAL.DataAccess
{
    using System.Data.Linq;
    using System.Data.Linq.Mapping;

    /// <summary>
    /// Without an IsPrimaryKey column, LINQ to SQL treats this type as query-only and throws if a
    /// row is inserted, updated or deleted through a DataContext.
    /// </summary>
    [global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_271_Subscriber_REF")]
    public class tbl_271_Subscriber_REF
    {
		
		private string _REF_01;
		
		private string _REF_02;
		
		private string _REF_03;
		
		private string _VC_User_ID;
		
		public tbl_271_Subscriber_REF()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_REF_01", DbType="VarChar(50)")]
		public string REF_01
		{
			get
			{
				return this._REF_01;
			}
			set
			{
				// The equality check only skips a redundant assignment. No event or tracking
				// follows it.
				if ((this._REF_01 != value))
				{
					this._REF_01 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_REF_02", DbType="VarChar(50)")]
		public string REF_02
		{
			get
			{
				return this._REF_02;
			}
			set
			{
				if ((this._REF_02 != value))
				{
					this._REF_02 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_REF_03", DbType="VarChar(50)")]
		public string REF_03
		{
			get
			{
				return this._REF_03;
			}
			set
			{
				if ((this._REF_03 != value))
				{
					this._REF_03 = value;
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
