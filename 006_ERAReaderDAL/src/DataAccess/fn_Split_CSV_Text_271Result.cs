/*
 * Same shape as fn_Split_CSV_TextResult: one row with an integer identity and a text value. Here
 * the value maps to an unbounded Text column rather than VarChar(200).
 */
namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;

	public partial class fn_Split_CSV_Text_271Result
	{
		
		private int _MyID;
		
		private string _MyData;
		
		public fn_Split_CSV_Text_271Result()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_MyID", AutoSync=AutoSync.Always, DbType="Int NOT NULL IDENTITY", IsDbGenerated=true)]
		public int MyID
		{
			get
			{
				return this._MyID;
			}
			set
			{
				if ((this._MyID != value))
				{
					this._MyID = value;
				}
			}
		}
		
		/// <summary>
		/// SQL Server can't compare Text columns in a WHERE clause, so UpdateCheck.Never keeps this
		/// column out of LINQ to SQL's optimistic concurrency check.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_MyData", DbType="Text", UpdateCheck=UpdateCheck.Never)]
		public string MyData
		{
			get
			{
				return this._MyData;
			}
			set
			{
				if ((this._MyData != value))
				{
					this._MyData = value;
				}
			}
		}
	}
}
