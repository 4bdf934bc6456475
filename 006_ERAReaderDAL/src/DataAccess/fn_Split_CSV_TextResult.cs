/*
 * Carries one row of a database function result: an integer identity and a text value. LINQ to SQL
 * creates each row with the empty constructor and fills the fields named in Storage.
 */
namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;

	public partial class fn_Split_CSV_TextResult
	{
		
		private int _MyID;
		
		private string _MyData;
		
		public fn_Split_CSV_TextResult()
		{
		}
		
		/// <summary>
		/// IsDbGenerated marks the database as the source of this value. AutoSync.Always makes LINQ
		/// to SQL read it back after writes.
		/// </summary>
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_MyData", DbType="VarChar(200)")]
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
