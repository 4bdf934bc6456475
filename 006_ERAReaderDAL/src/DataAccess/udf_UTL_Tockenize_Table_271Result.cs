/*
 * Same shape as udf_UTL_Tockenize_TableResult: an identity-numbered token and its text. Here the
 * token text allows 8000 characters instead of 128.
 */
namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;

	public partial class udf_UTL_Tockenize_Table_271Result
	{

		private int _Tocken_ID;
		
		private string _Tocken_Value;
		
		public udf_UTL_Tockenize_Table_271Result()
		{
		}
		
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
		
		/// <summary>
		/// Widened to VarChar(8000), so a value longer than 128 characters fits here but not in
		/// udf_UTL_Tockenize_TableResult.
		/// </summary>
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
