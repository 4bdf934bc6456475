/*
 * Holds one row with a single nullable Int column, ROW_COUNT; a NULL count comes through as null
 * rather than zero, and the setter writes only a changed value.
 */
#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System;

	public class prc_S_Healing_Hour_CountResult
	{
		
		private System.Nullable<int> _ROW_COUNT;
		
		public prc_S_Healing_Hour_CountResult()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ROW_COUNT", DbType="Int")]
		public System.Nullable<int> ROW_COUNT
		{
			get
			{
				return this._ROW_COUNT;
			}
			set
			{
				if ((this._ROW_COUNT != value))
				{
					this._ROW_COUNT = value;
				}
			}
		}
	}
}
#pragma warning restore 1591
