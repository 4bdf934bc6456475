/*
 * Carries one row of a database function result: an identity-numbered token and its text of at
 * most 128 characters. LINQ to SQL creates each row with the empty constructor and writes the
 * Storage fields directly.
 */
namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;

	public partial class udf_UTL_Tockenize_TableResult
	{

		private int _Tocken_ID;
		
		private string _Tocken_Value;
		
		public udf_UTL_Tockenize_TableResult()
		{
		}
		
		/// <summary>
		/// The database assigns this as an identity value, and LINQ to SQL reads it back after
		/// writes.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Tocken_ID", AutoSync=AutoSync.Always, DbType="Int NOT NULL IDENTITY", IsDbGenerated=true)]
		public int Tocken_ID
		{
			get
			{
				return this._Tocken_ID;
			}
			set
			{
				if ((this._Tocken_ID != value))
				{
					this._Tocken_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Tocken_Value", DbType="VarChar(128)")]
		public string Tocken_Value
		{
			get
			{
				return this._Tocken_Value;
			}
			set
			{
				if ((this._Tocken_Value != value))
				{
					this._Tocken_Value = value;
				}
			}
		}
	}
}
