/*
 * Maps rows of the dbo.tbl_837_Reports table to objects for LINQ to SQL, using four string
 * columns. Each column is kept in a private field named by the ColumnAttribute Storage setting,
 * which lets the library fill the field directly when it reads rows. A setter acts only when the
 * new value differs: it calls a Changing hook, stores the value, then calls a Changed hook. No
 * column is marked as primary key, so LINQ to SQL can read these rows but will not insert, update
 * or delete them through SubmitChanges.
 */
using System.Data.Linq;
using System.Data.Linq.Mapping;
using System.Linq.Expressions;

namespace ERAReader.DAL.DataAccess
{
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_837_Reports")]
    public partial class tbl_837_Report
	{
		
		private string _VC_Report;
		
		private string _VC_Emdeon_Report_Title;
		
		private string _VC_Report_Name;
		
		private string _VC_Report_Purpose;
		
    	#region Extensibility Method Definitions
		/// <summary>
		/// These partial hooks have no body here. The compiler removes calls to them unless another
		/// part of the class implements them, so they cost nothing until then.
		/// </summary>
		partial void OnCreated();
		partial void VC_ReportChanging(string value);
		partial void VC_ReportChanged();
		partial void VC_Emdeon_Report_TitleChanging(string value);
		partial void VC_Emdeon_Report_TitleChanged();
		partial void VC_Report_NameChanging(string value);
		partial void VC_Report_NameChanged();
		partial void VC_Report_PurposeChanging(string value);
		partial void VC_Report_PurposeChanged();
		#endregion
		
		public tbl_837_Report()
		{
			OnCreated();
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Report", DbType="VarChar(20)")]
		public string VC_Report
		{
			get
			{
				return this._VC_Report;
			}
			set
			{
				// String != compares by value, so assigning "A" over "A" skips both hooks and
				// leaves the field as it was.
				if ((this._VC_Report != value))
				{
					this.VC_ReportChanging(value);
					this._VC_Report = value;
					this.VC_ReportChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Emdeon_Report_Title", DbType="VarChar(100)")]
		public string VC_Emdeon_Report_Title
		{
			get
			{
				return this._VC_Emdeon_Report_Title;
			}
			set
			{
				if ((this._VC_Emdeon_Report_Title != value))
				{
					this.VC_Emdeon_Report_TitleChanging(value);
					this._VC_Emdeon_Report_Title = value;
					this.VC_Emdeon_Report_TitleChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Report_Name", DbType="VarChar(100)")]
		public string VC_Report_Name
		{
			get
			{
				return this._VC_Report_Name;
			}
			set
			{
				if ((this._VC_Report_Name != value))
				{
					this.VC_Report_NameChanging(value);
					this._VC_Report_Name = value;
					this.VC_Report_NameChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Report_Purpose", DbType="VarChar(1500)")]
		public string VC_Report_Purpose
		{
			get
			{
				return this._VC_Report_Purpose;
			}
			set
			{
				if ((this._VC_Report_Purpose != value))
				{
					this.VC_Report_PurposeChanging(value);
					this._VC_Report_Purpose = value;
					this.VC_Report_PurposeChanged();
				}
			}
		}
	}
}
