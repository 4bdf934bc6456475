namespace ERAReader.DAL.DataAccess
{
	/// <summary>
	/// Mapped only so the data context can expose the table; no code reads or writes its columns.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_HH_RecurrenceSchedule")]
	public class tbl_HH_RecurrenceSchedule
	{
	}
}
