/*
 * Maps rows of dbo.tbl_App_Dup_Pat to objects that LINQ to SQL fills through their private Storage
 * fields. Each row holds a first and last name, an optional birth date and a gender string.
 */
namespace ERAReader.DAL.DataAccess
{
    using System;
    using System.Data.Linq;
    using System.Data.Linq.Mapping;

    /// <summary>
    /// The table has no identity and no IsPrimaryKey member, so LINQ to SQL can read rows but not
    /// insert, update or delete them.
    /// </summary>
    [global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_App_Dup_Pat")]
    public class tbl_App_Dup_Pat
    {
		
		private string _VC_First_Name;
		
		private string _VC_Last_Name;
		
		private System.Nullable<System.DateTime> _SDT_DOB;
		
		private string _VC_Gender;
		
		public tbl_App_Dup_Pat()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_First_Name", DbType="VarChar(50)")]
		public string VC_First_Name
		{
			get
			{
				return this._VC_First_Name;
			}
			set
			{
				if ((this._VC_First_Name != value))
				{
					this._VC_First_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Last_Name", DbType="VarChar(50)")]
		public string VC_Last_Name
		{
			get
			{
				return this._VC_Last_Name;
			}
			set
			{
				if ((this._VC_Last_Name != value))
				{
					this._VC_Last_Name = value;
				}
			}
		}
		
		/// <summary>
		/// SmallDateTime keeps time only to the minute and covers a narrower range than DateTime.
		/// Values stored in this column are rounded to the nearest minute, and DateTime.MinValue is
		/// out of range.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_DOB", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_DOB
		{
			get
			{
				return this._SDT_DOB;
			}
			set
			{
				if ((this._SDT_DOB != value))
				{
					this._SDT_DOB = value;
				}
			}
		}
		
		/// <summary>
		/// VarChar(20) is the database limit only; the property accepts any length.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Gender", DbType="VarChar(20)")]
		public string VC_Gender
		{
			get
			{
				return this._VC_Gender;
			}
			set
			{
				if ((this._VC_Gender != value))
				{
					this._VC_Gender = value;
				}
			}
		}
    }
}
