/*
 * Same columns and types as udf_UTL_Tockenize_Table_271Result: a database-assigned integer
 * identity and token text of up to 8000 characters. LINQ to SQL fills both through the Storage
 * fields.
 */
namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;

	public partial class udf_UTL_Tockenize_Table_271_STARResult
	{

		private int _Tocken_ID;
		
		private string _Tocken_Value;
		
		public udf_UTL_Tockenize_Table_271_STARResult()
		{
		}
		
		/// <summary>
		/// With IsDbGenerated and AutoSync.Always, the database supplies this number and LINQ to
		/// SQL reads it back after writes.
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Tocken_Value", DbType="VarChar(8000)")]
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
