/*
 * Maps a set of SQL Server tables onto plain LINQ to SQL entity classes, one class per table, with
 * each property bound to a column through its Column attribute. LINQ to SQL fills the private
 * fields straight from query results through the Storage names, so the property setters only run
 * when application code assigns values. No class raises change notifications, and every setter
 * just stores the new value when it differs from the old one. Only tbl_271_EB has a
 * database-generated identity column. No column in this file carries IsPrimaryKey, which LINQ to
 * SQL needs before it will insert, update or delete rows of a mapped type through a DataContext.
 */
#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System;

	
	
	/// <summary>
	/// The Table attribute ties this class to dbo.tbl_271_EB. A DataContext table of this type
	/// builds its SQL against that name, so renaming the class does not change which table is
	/// queried.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_271_EB")]
	public class tbl_271_EB
	{
		
		/// <summary>
		/// Holds the identity value. It stays 0 on a new instance until LINQ to SQL reads the value
		/// back from the database after an insert.
		/// </summary>
		private decimal _N_ID;
		
		/// <summary>
		/// The thirteen EB fields map one to one onto VarChar(50) columns. Each one stays null
		/// until it is set or filled from a row.
		/// </summary>
		private string _EB_01;
		
		private string _EB_02;
		
		private string _EB_03;
		
		private string _EB_04;
		
		private string _EB_05;
		
		private string _EB_06;
		
		private string _EB_07;
		
		private string _EB_08;
		
		private string _EB_09;
		
		private string _EB_10;
		
		private string _EB_11;
		
		private string _EB_12;
		
		private string _EB_13;
		
		/// <summary>
		/// The REF and DTP fields map to VarChar(500) columns, ten times wider than the EB columns.
		/// They need that room when the stored text is longer than 50 characters.
		/// </summary>
		private string _REF_01;
		
		private string _REF_02;
		
		private string _REF_03;
		
		private string _DTP_01;
		
		private string _DTP_02;
		
		private string _DTP_03;
		
		private string _III_01;
		
		private string _III_02;
		
		/// <summary>
		/// Backs a VarChar(8000) column. That is the widest length SQL Server allows for varchar
		/// before the max form, so this column holds the largest text in the class.
		/// </summary>
		private string _MSG_01;
		
		/// <summary>
		/// Unlike the other classes in this file, this class declares its VC_User_ID column as
		/// VarChar(200), not VarChar(50).
		/// </summary>
		private string _VC_User_ID;
		
		/// <summary>
		/// LINQ to SQL needs a public parameterless constructor to create instances when it
		/// materializes query results. It then fills the fields through Storage, not through this
		/// constructor.
		/// </summary>
		public tbl_271_EB()
		{
		}
		
		/// <summary>
		/// IsDbGenerated keeps this column out of the INSERT statement and leaves the value to the
		/// IDENTITY column. AutoSync.Always makes LINQ to SQL read the column back into _N_ID after
		/// each insert or update. DbType gives the declared SQL type, Decimal(18,0), which holds
		/// whole numbers only.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_ID
		{
			get
			{
				return this._N_ID;
			}
			// The setter has no side effects beyond the field. There is no change event, so
			// anything watching the object will not see edits made here.
			set
			{
				// Decimal != compares numeric value and ignores scale. If the field holds 1.0m and
				// 1.00m is assigned, the two compare equal, so the field keeps 1.0m. With an
				// integer identity this makes no difference.
				if ((this._N_ID != value))
				{
					this._N_ID = value;
				}
			}
		}
		
		/// <summary>
		/// Storage names the private field that LINQ to SQL reads and writes directly. If that
		/// field is renamed and this string is not, the mapping breaks when the model is built.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EB_01", DbType="VarChar(50)")]
		public string EB_01
		{
			get
			{
				return this._EB_01;
			}
			set
			{
				// String != compares contents, not references. Assigning an equal string leaves
				// the old instance in place. A null and an empty string count as different, so the
				// field can go from null to "" and back.
				if ((this._EB_01 != value))
				{
					this._EB_01 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EB_02", DbType="VarChar(50)")]
		public string EB_02
		{
			get
			{
				return this._EB_02;
			}
			set
			{
				if ((this._EB_02 != value))
				{
					this._EB_02 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EB_03", DbType="VarChar(50)")]
		public string EB_03
		{
			get
			{
				return this._EB_03;
			}
			set
			{
				if ((this._EB_03 != value))
				{
					this._EB_03 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EB_04", DbType="VarChar(50)")]
		public string EB_04
		{
			get
			{
				return this._EB_04;
			}
			set
			{
				if ((this._EB_04 != value))
				{
					this._EB_04 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EB_05", DbType="VarChar(50)")]
		public string EB_05
		{
			get
			{
				return this._EB_05;
			}
			set
			{
				if ((this._EB_05 != value))
				{
					this._EB_05 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EB_06", DbType="VarChar(50)")]
		public string EB_06
		{
			get
			{
				return this._EB_06;
			}
			set
			{
				if ((this._EB_06 != value))
				{
					this._EB_06 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EB_07", DbType="VarChar(50)")]
		public string EB_07
		{
			get
			{
				return this._EB_07;
			}
			set
			{
				if ((this._EB_07 != value))
				{
					this._EB_07 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EB_08", DbType="VarChar(50)")]
		public string EB_08
		{
			get
			{
				return this._EB_08;
			}
			set
			{
				if ((this._EB_08 != value))
				{
					this._EB_08 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EB_09", DbType="VarChar(50)")]
		public string EB_09
		{
			get
			{
				return this._EB_09;
			}
			set
			{
				if ((this._EB_09 != value))
				{
					this._EB_09 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EB_10", DbType="VarChar(50)")]
		public string EB_10
		{
			get
			{
				return this._EB_10;
			}
			set
			{
				if ((this._EB_10 != value))
				{
					this._EB_10 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EB_11", DbType="VarChar(50)")]
		public string EB_11
		{
			get
			{
				return this._EB_11;
			}
			set
			{
				if ((this._EB_11 != value))
				{
					this._EB_11 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EB_12", DbType="VarChar(50)")]
		public string EB_12
		{
			get
			{
				return this._EB_12;
			}
			set
			{
				if ((this._EB_12 != value))
				{
					this._EB_12 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EB_13", DbType="VarChar(50)")]
		public string EB_13
		{
			get
			{
				return this._EB_13;
			}
			set
			{
				if ((this._EB_13 != value))
				{
					this._EB_13 = value;
				}
			}
		}
		
		/// <summary>
		/// REF_01 to REF_03 share the VarChar(500) width. Changing one column's length in the
		/// database means updating its DbType here if a database is ever created from this model.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_REF_01", DbType="VarChar(500)")]
		public string REF_01
		{
			get
			{
				return this._REF_01;
			}
			set
			{
				if ((this._REF_01 != value))
				{
					this._REF_01 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_REF_02", DbType="VarChar(500)")]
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_REF_03", DbType="VarChar(500)")]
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
		
		/// <summary>
		/// The DTP columns here are VarChar(500), while the DTP columns of the same name in
		/// tbl_271_Subscriber_DTP are VarChar(50). Values copied from here into that class may not
		/// fit those narrower columns.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_DTP_01", DbType="VarChar(500)")]
		public string DTP_01
		{
			get
			{
				return this._DTP_01;
			}
			set
			{
				if ((this._DTP_01 != value))
				{
					this._DTP_01 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_DTP_02", DbType="VarChar(500)")]
		public string DTP_02
		{
			get
			{
				return this._DTP_02;
			}
			set
			{
				if ((this._DTP_02 != value))
				{
					this._DTP_02 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_DTP_03", DbType="VarChar(500)")]
		public string DTP_03
		{
			get
			{
				return this._DTP_03;
			}
			set
			{
				if ((this._DTP_03 != value))
				{
					this._DTP_03 = value;
				}
			}
		}
		
		/// <summary>
		/// III_01 and III_02 go back to the VarChar(50) width that the EB columns use.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_III_01", DbType="VarChar(50)")]
		public string III_01
		{
			get
			{
				return this._III_01;
			}
			set
			{
				if ((this._III_01 != value))
				{
					this._III_01 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_III_02", DbType="VarChar(50)")]
		public string III_02
		{
			get
			{
				return this._III_02;
			}
			set
			{
				if ((this._III_02 != value))
				{
					this._III_02 = value;
				}
			}
		}
		
		/// <summary>
		/// Maps the VarChar(8000) column. Its getter and setter follow the same compare-then-assign
		/// pattern as every other property in the file.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_MSG_01", DbType="VarChar(8000)")]
		public string MSG_01
		{
			get
			{
				return this._MSG_01;
			}
			set
			{
				if ((this._MSG_01 != value))
				{
					this._MSG_01 = value;
				}
			}
		}
		
		/// <summary>
		/// The one column in this class that is not numbered. It is 200 characters wide here but 50
		/// in every other class below.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_ID", DbType="VarChar(200)")]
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
	
	/// <summary>
	/// Maps dbo.tbl_271_Info_Rec_NM1. The class has the same nine NM1 columns plus VC_User_ID as
	/// tbl_271_Info_Source_NM1 and tbl_271_Subscriber_NM1, but is a separate type, so a row cannot
	/// be passed where another of those types is expected.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_271_Info_Rec_NM1")]
	public class tbl_271_Info_Rec_NM1
	{
		
		/// <summary>
		/// NM1_01 to NM1_09 each back a VarChar(50) column. Unlike tbl_271_EB, the class has no
		/// identity or other generated column.
		/// </summary>
		private string _NM1_01;
		
		private string _NM1_02;
		
		private string _NM1_03;
		
		private string _NM1_04;
		
		private string _NM1_05;
		
		private string _NM1_06;
		
		private string _NM1_07;
		
		private string _NM1_08;
		
		private string _NM1_09;
		
		private string _VC_User_ID;
		
		/// <summary>
		/// Required by LINQ to SQL to create empty instances before it sets the fields from a
		/// result row.
		/// </summary>
		public tbl_271_Info_Rec_NM1()
		{
		}
		
		/// <summary>
		/// Like every property in this class, this one reads and writes only its own field. Setting
		/// it does not touch any other column.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_01", DbType="VarChar(50)")]
		public string NM1_01
		{
			get
			{
				return this._NM1_01;
			}
			set
			{
				if ((this._NM1_01 != value))
				{
					this._NM1_01 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_02", DbType="VarChar(50)")]
		public string NM1_02
		{
			get
			{
				return this._NM1_02;
			}
			set
			{
				if ((this._NM1_02 != value))
				{
					this._NM1_02 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_03", DbType="VarChar(50)")]
		public string NM1_03
		{
			get
			{
				return this._NM1_03;
			}
			set
			{
				if ((this._NM1_03 != value))
				{
					this._NM1_03 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_04", DbType="VarChar(50)")]
		public string NM1_04
		{
			get
			{
				return this._NM1_04;
			}
			set
			{
				if ((this._NM1_04 != value))
				{
					this._NM1_04 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_05", DbType="VarChar(50)")]
		public string NM1_05
		{
			get
			{
				return this._NM1_05;
			}
			set
			{
				if ((this._NM1_05 != value))
				{
					this._NM1_05 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_06", DbType="VarChar(50)")]
		public string NM1_06
		{
			get
			{
				return this._NM1_06;
			}
			set
			{
				if ((this._NM1_06 != value))
				{
					this._NM1_06 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_07", DbType="VarChar(50)")]
		public string NM1_07
		{
			get
			{
				return this._NM1_07;
			}
			set
			{
				if ((this._NM1_07 != value))
				{
					this._NM1_07 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_08", DbType="VarChar(50)")]
		public string NM1_08
		{
			get
			{
				return this._NM1_08;
			}
			set
			{
				if ((this._NM1_08 != value))
				{
					this._NM1_08 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_09", DbType="VarChar(50)")]
		public string NM1_09
		{
			get
			{
				return this._NM1_09;
			}
			set
			{
				if ((this._NM1_09 != value))
				{
					this._NM1_09 = value;
				}
			}
		}
		
		/// <summary>
		/// In this class VC_User_ID is VarChar(50), a quarter of the width declared for the column
		/// of the same name in tbl_271_EB.
		/// </summary>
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
	
	/// <summary>
	/// Maps dbo.tbl_271_Info_Source_NM1 with a column set identical to tbl_271_Info_Rec_NM1. Only
	/// the Table name tells the two apart, so a query on either type reads a different table with
	/// the same shape.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_271_Info_Source_NM1")]
	public class tbl_271_Info_Source_NM1
	{
		
		private string _NM1_01;
		
		private string _NM1_02;
		
		private string _NM1_03;
		
		private string _NM1_04;
		
		private string _NM1_05;
		
		private string _NM1_06;
		
		private string _NM1_07;
		
		private string _NM1_08;
		
		private string _NM1_09;
		
		private string _VC_User_ID;
		
		public tbl_271_Info_Source_NM1()
		{
		}
		
		/// <summary>
		/// Storage must match the private field name exactly. LINQ to SQL writes the field directly
		/// and skips the setter while it materializes rows.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_01", DbType="VarChar(50)")]
		public string NM1_01
		{
			get
			{
				return this._NM1_01;
			}
			set
			{
				if ((this._NM1_01 != value))
				{
					this._NM1_01 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_02", DbType="VarChar(50)")]
		public string NM1_02
		{
			get
			{
				return this._NM1_02;
			}
			set
			{
				if ((this._NM1_02 != value))
				{
					this._NM1_02 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_03", DbType="VarChar(50)")]
		public string NM1_03
		{
			get
			{
				return this._NM1_03;
			}
			set
			{
				if ((this._NM1_03 != value))
				{
					this._NM1_03 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_04", DbType="VarChar(50)")]
		public string NM1_04
		{
			get
			{
				return this._NM1_04;
			}
			set
			{
				if ((this._NM1_04 != value))
				{
					this._NM1_04 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_05", DbType="VarChar(50)")]
		public string NM1_05
		{
			get
			{
				return this._NM1_05;
			}
			set
			{
				if ((this._NM1_05 != value))
				{
					this._NM1_05 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_06", DbType="VarChar(50)")]
		public string NM1_06
		{
			get
			{
				return this._NM1_06;
			}
			set
			{
				if ((this._NM1_06 != value))
				{
					this._NM1_06 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_07", DbType="VarChar(50)")]
		public string NM1_07
		{
			get
			{
				return this._NM1_07;
			}
			set
			{
				if ((this._NM1_07 != value))
				{
					this._NM1_07 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_08", DbType="VarChar(50)")]
		public string NM1_08
		{
			get
			{
				return this._NM1_08;
			}
			set
			{
				if ((this._NM1_08 != value))
				{
					this._NM1_08 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_09", DbType="VarChar(50)")]
		public string NM1_09
		{
			get
			{
				return this._NM1_09;
			}
			set
			{
				if ((this._NM1_09 != value))
				{
					this._NM1_09 = value;
				}
			}
		}
		
		/// <summary>
		/// The last column of this class. Like the NM1 columns, it is declared VarChar(50).
		/// </summary>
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
	
	/// <summary>
	/// Maps dbo.tbl_271_Subscriber_AAA with four numbered VarChar(50) columns and VC_User_ID. It
	/// follows the same field-backed pattern as the classes above.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_271_Subscriber_AAA")]
	public class tbl_271_Subscriber_AAA
	{
		
		private string _AAA_01;
		
		private string _AAA_02;
		
		private string _AAA_03;
		
		private string _AAA_04;
		
		private string _VC_User_ID;
		
		public tbl_271_Subscriber_AAA()
		{
		}
		
		/// <summary>
		/// LINQ to SQL reads this column into _AAA_01 directly. The setter below only runs when
		/// application code assigns a value.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AAA_01", DbType="VarChar(50)")]
		public string AAA_01
		{
			get
			{
				return this._AAA_01;
			}
			set
			{
				if ((this._AAA_01 != value))
				{
					this._AAA_01 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AAA_02", DbType="VarChar(50)")]
		public string AAA_02
		{
			get
			{
				return this._AAA_02;
			}
			set
			{
				if ((this._AAA_02 != value))
				{
					this._AAA_02 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AAA_03", DbType="VarChar(50)")]
		public string AAA_03
		{
			get
			{
				return this._AAA_03;
			}
			set
			{
				if ((this._AAA_03 != value))
				{
					this._AAA_03 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AAA_04", DbType="VarChar(50)")]
		public string AAA_04
		{
			get
			{
				return this._AAA_04;
			}
			set
			{
				if ((this._AAA_04 != value))
				{
					this._AAA_04 = value;
				}
			}
		}
		
		/// <summary>
		/// VarChar(50), matching the other Subscriber classes.
		/// </summary>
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
	
	/// <summary>
	/// Maps dbo.tbl_271_Subscriber_DMG with three numbered VarChar(50) columns and VC_User_ID.
	/// Values are kept as strings, so any other reading of them is up to the caller.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_271_Subscriber_DMG")]
	public class tbl_271_Subscriber_DMG
	{
		
		private string _DMG_01;
		
		private string _DMG_02;
		
		private string _DMG_03;
		
		private string _VC_User_ID;
		
		public tbl_271_Subscriber_DMG()
		{
		}
		
		/// <summary>
		/// Stored as plain text. No parsing or validation happens on get or set.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_DMG_01", DbType="VarChar(50)")]
		public string DMG_01
		{
			get
			{
				return this._DMG_01;
			}
			set
			{
				if ((this._DMG_01 != value))
				{
					this._DMG_01 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_DMG_02", DbType="VarChar(50)")]
		public string DMG_02
		{
			get
			{
				return this._DMG_02;
			}
			set
			{
				if ((this._DMG_02 != value))
				{
					this._DMG_02 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_DMG_03", DbType="VarChar(50)")]
		public string DMG_03
		{
			get
			{
				return this._DMG_03;
			}
			set
			{
				if ((this._DMG_03 != value))
				{
					this._DMG_03 = value;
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
	
	/// <summary>
	/// Maps dbo.tbl_271_Subscriber_DTP. Its three DTP columns are only 50 characters wide, unlike
	/// the DTP columns in tbl_271_EB.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_271_Subscriber_DTP")]
	public class tbl_271_Subscriber_DTP
	{
		
		private string _DTP_01;
		
		private string _DTP_02;
		
		private string _DTP_03;
		
		private string _VC_User_ID;
		
		public tbl_271_Subscriber_DTP()
		{
		}
		
		/// <summary>
		/// Declared VarChar(50) here. Text longer than that must be handled before it is written to
		/// this table.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_DTP_01", DbType="VarChar(50)")]
		public string DTP_01
		{
			get
			{
				return this._DTP_01;
			}
			set
			{
				if ((this._DTP_01 != value))
				{
					this._DTP_01 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_DTP_02", DbType="VarChar(50)")]
		public string DTP_02
		{
			get
			{
				return this._DTP_02;
			}
			set
			{
				if ((this._DTP_02 != value))
				{
					this._DTP_02 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_DTP_03", DbType="VarChar(50)")]
		public string DTP_03
		{
			get
			{
				return this._DTP_03;
			}
			set
			{
				if ((this._DTP_03 != value))
				{
					this._DTP_03 = value;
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
	
	/// <summary>
	/// The class is named tbl_271_Subscriber_IN, but the attribute binds it to
	/// dbo.tbl_271_Subscriber_INS. LINQ to SQL uses the attribute, so code must name this class to
	/// reach that table.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_271_Subscriber_INS")]
	public class tbl_271_Subscriber_IN
	{
		
		/// <summary>
		/// The seventeen INS fields, INS_01 to INS_17, each map to a VarChar(50) column of the same
		/// name. At seventeen data columns, this is the widest of the Subscriber classes.
		/// </summary>
		private string _INS_01;
		
		private string _INS_02;
		
		private string _INS_03;
		
		private string _INS_04;
		
		private string _INS_05;
		
		private string _INS_06;
		
		private string _INS_07;
		
		private string _INS_08;
		
		private string _INS_09;
		
		private string _INS_10;
		
		private string _INS_11;
		
		private string _INS_12;
		
		private string _INS_13;
		
		private string _INS_14;
		
		private string _INS_15;
		
		private string _INS_16;
		
		private string _INS_17;
		
		private string _VC_User_ID;
		
		/// <summary>
		/// The constructor's name follows the class name, not the table name in the attribute.
		/// </summary>
		public tbl_271_Subscriber_IN()
		{
		}
		
		/// <summary>
		/// The column names stay INS_nn, matching the table, even though the class name drops the
		/// S.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_01", DbType="VarChar(50)")]
		public string INS_01
		{
			get
			{
				return this._INS_01;
			}
			set
			{
				if ((this._INS_01 != value))
				{
					this._INS_01 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_02", DbType="VarChar(50)")]
		public string INS_02
		{
			get
			{
				return this._INS_02;
			}
			set
			{
				if ((this._INS_02 != value))
				{
					this._INS_02 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_03", DbType="VarChar(50)")]
		public string INS_03
		{
			get
			{
				return this._INS_03;
			}
			set
			{
				if ((this._INS_03 != value))
				{
					this._INS_03 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_04", DbType="VarChar(50)")]
		public string INS_04
		{
			get
			{
				return this._INS_04;
			}
			set
			{
				if ((this._INS_04 != value))
				{
					this._INS_04 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_05", DbType="VarChar(50)")]
		public string INS_05
		{
			get
			{
				return this._INS_05;
			}
			set
			{
				if ((this._INS_05 != value))
				{
					this._INS_05 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_06", DbType="VarChar(50)")]
		public string INS_06
		{
			get
			{
				return this._INS_06;
			}
			set
			{
				if ((this._INS_06 != value))
				{
					this._INS_06 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_07", DbType="VarChar(50)")]
		public string INS_07
		{
			get
			{
				return this._INS_07;
			}
			set
			{
				if ((this._INS_07 != value))
				{
					this._INS_07 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_08", DbType="VarChar(50)")]
		public string INS_08
		{
			get
			{
				return this._INS_08;
			}
			set
			{
				if ((this._INS_08 != value))
				{
					this._INS_08 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_09", DbType="VarChar(50)")]
		public string INS_09
		{
			get
			{
				return this._INS_09;
			}
			set
			{
				if ((this._INS_09 != value))
				{
					this._INS_09 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_10", DbType="VarChar(50)")]
		public string INS_10
		{
			get
			{
				return this._INS_10;
			}
			set
			{
				if ((this._INS_10 != value))
				{
					this._INS_10 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_11", DbType="VarChar(50)")]
		public string INS_11
		{
			get
			{
				return this._INS_11;
			}
			set
			{
				if ((this._INS_11 != value))
				{
					this._INS_11 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_12", DbType="VarChar(50)")]
		public string INS_12
		{
			get
			{
				return this._INS_12;
			}
			set
			{
				if ((this._INS_12 != value))
				{
					this._INS_12 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_13", DbType="VarChar(50)")]
		public string INS_13
		{
			get
			{
				return this._INS_13;
			}
			set
			{
				if ((this._INS_13 != value))
				{
					this._INS_13 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_14", DbType="VarChar(50)")]
		public string INS_14
		{
			get
			{
				return this._INS_14;
			}
			set
			{
				if ((this._INS_14 != value))
				{
					this._INS_14 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_15", DbType="VarChar(50)")]
		public string INS_15
		{
			get
			{
				return this._INS_15;
			}
			set
			{
				if ((this._INS_15 != value))
				{
					this._INS_15 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_16", DbType="VarChar(50)")]
		public string INS_16
		{
			get
			{
				return this._INS_16;
			}
			set
			{
				if ((this._INS_16 != value))
				{
					this._INS_16 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_INS_17", DbType="VarChar(50)")]
		public string INS_17
		{
			get
			{
				return this._INS_17;
			}
			set
			{
				if ((this._INS_17 != value))
				{
					this._INS_17 = value;
				}
			}
		}
		
		/// <summary>
		/// VC_User_ID follows the seventeen INS columns and, like them, is VarChar(50).
		/// </summary>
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
	
	/// <summary>
	/// Maps dbo.tbl_271_Subscriber_N3 with two numbered VarChar(50) columns plus VC_User_ID. It is
	/// the smallest class in the file.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_271_Subscriber_N3")]
	public class tbl_271_Subscriber_N3
	{
		
		private string _N3_01;
		
		private string _N3_02;
		
		private string _VC_User_ID;
		
		public tbl_271_Subscriber_N3()
		{
		}
		
		/// <summary>
		/// Like all columns here, it has no CanBeNull or IsPrimaryKey setting. It relies on LINQ to
		/// SQL defaults, which let a reference-typed column be null.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N3_01", DbType="VarChar(50)")]
		public string N3_01
		{
			get
			{
				return this._N3_01;
			}
			set
			{
				if ((this._N3_01 != value))
				{
					this._N3_01 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N3_02", DbType="VarChar(50)")]
		public string N3_02
		{
			get
			{
				return this._N3_02;
			}
			set
			{
				if ((this._N3_02 != value))
				{
					this._N3_02 = value;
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
	
	/// <summary>
	/// Maps dbo.tbl_271_Subscriber_N4 with four numbered VarChar(50) columns and VC_User_ID, using
	/// the same compare-then-assign setters.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_271_Subscriber_N4")]
	public class tbl_271_Subscriber_N4
	{
		
		private string _N4_01;
		
		private string _N4_02;
		
		private string _N4_03;
		
		private string _N4_04;
		
		private string _VC_User_ID;
		
		public tbl_271_Subscriber_N4()
		{
		}
		
		/// <summary>
		/// A null read from the database comes back as a null string in _N4_01. An empty string
		/// stays empty.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N4_01", DbType="VarChar(50)")]
		public string N4_01
		{
			get
			{
				return this._N4_01;
			}
			set
			{
				if ((this._N4_01 != value))
				{
					this._N4_01 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N4_02", DbType="VarChar(50)")]
		public string N4_02
		{
			get
			{
				return this._N4_02;
			}
			set
			{
				if ((this._N4_02 != value))
				{
					this._N4_02 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N4_03", DbType="VarChar(50)")]
		public string N4_03
		{
			get
			{
				return this._N4_03;
			}
			set
			{
				if ((this._N4_03 != value))
				{
					this._N4_03 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N4_04", DbType="VarChar(50)")]
		public string N4_04
		{
			get
			{
				return this._N4_04;
			}
			set
			{
				if ((this._N4_04 != value))
				{
					this._N4_04 = value;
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
	
	/// <summary>
	/// Maps dbo.tbl_271_Subscriber_NM1. It is the third class with the NM1_01 to NM1_09 plus
	/// VC_User_ID layout, so a change to one of these layouts usually has to be repeated in the
	/// other two.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_271_Subscriber_NM1")]
	public class tbl_271_Subscriber_NM1
	{
		
		/// <summary>
		/// The nine NM1 fields are declared in column order. LINQ to SQL binds by the Storage name,
		/// though, so the order of declaration does not affect the mapping.
		/// </summary>
		private string _NM1_01;
		
		private string _NM1_02;
		
		private string _NM1_03;
		
		private string _NM1_04;
		
		private string _NM1_05;
		
		private string _NM1_06;
		
		private string _NM1_07;
		
		private string _NM1_08;
		
		private string _NM1_09;
		
		private string _VC_User_ID;
		
		public tbl_271_Subscriber_NM1()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_01", DbType="VarChar(50)")]
		public string NM1_01
		{
			get
			{
				return this._NM1_01;
			}
			set
			{
				if ((this._NM1_01 != value))
				{
					this._NM1_01 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_02", DbType="VarChar(50)")]
		public string NM1_02
		{
			get
			{
				return this._NM1_02;
			}
			set
			{
				if ((this._NM1_02 != value))
				{
					this._NM1_02 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_03", DbType="VarChar(50)")]
		public string NM1_03
		{
			get
			{
				return this._NM1_03;
			}
			set
			{
				if ((this._NM1_03 != value))
				{
					this._NM1_03 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_04", DbType="VarChar(50)")]
		public string NM1_04
		{
			get
			{
				return this._NM1_04;
			}
			set
			{
				if ((this._NM1_04 != value))
				{
					this._NM1_04 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_05", DbType="VarChar(50)")]
		public string NM1_05
		{
			get
			{
				return this._NM1_05;
			}
			set
			{
				if ((this._NM1_05 != value))
				{
					this._NM1_05 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_06", DbType="VarChar(50)")]
		public string NM1_06
		{
			get
			{
				return this._NM1_06;
			}
			set
			{
				if ((this._NM1_06 != value))
				{
					this._NM1_06 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_07", DbType="VarChar(50)")]
		public string NM1_07
		{
			get
			{
				return this._NM1_07;
			}
			set
			{
				if ((this._NM1_07 != value))
				{
					this._NM1_07 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_08", DbType="VarChar(50)")]
		public string NM1_08
		{
			get
			{
				return this._NM1_08;
			}
			set
			{
				if ((this._NM1_08 != value))
				{
					this._NM1_08 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NM1_09", DbType="VarChar(50)")]
		public string NM1_09
		{
			get
			{
				return this._NM1_09;
			}
			set
			{
				if ((this._NM1_09 != value))
				{
					this._NM1_09 = value;
				}
			}
		}
		
		/// <summary>
		/// The final mapped column in the file, VarChar(50) like the other VC_User_ID columns
		/// outside tbl_271_EB.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_ID", DbType="VarChar(50)")]
		public string VC_User_ID
		{
			get
			{
				return this._VC_User_ID;
			}
			set
			{
				// Same rule as every setter here: an equal value leaves the field as it is, and
				// nothing else is notified.
				if ((this._VC_User_ID != value))
				{
					this._VC_User_ID = value;
				}
			}
		}
	}
}
#pragma warning restore 1591
