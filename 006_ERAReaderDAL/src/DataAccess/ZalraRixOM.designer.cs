#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_migration")]
	public partial class tbl_migration
	{
		private decimal _id;
		
		private string _Chart_Number;
		
		private string _Case_Number;
		
		private string _Guarantor;
		
		private string _Insured__1;
		
		private string _Insured_Relationship__1;
		
		private string _Insurance_Carrier__1;
		
		private string _Policy_Number__1;
		
		private string _Group_Number__1;
		
		private string _Policy_is_Capitated;
		
		private string _Policy__1_Start_Date;
		
		private string _Policy__1_End_Date;
		
		private string _Copayment_Amount;
		
		private string _Insured__2;
		
		private string _Insured_Relationship__2;
		
		private string _Insurance_Carrier__2;
		
		private string _Policy_Number__2;
		
		private string _Group_Number__2;
		
		private string _Policy__2_Start_Date;
		
		private string _Policy__2_End_Date;
		
		private string _Insured__3;
		
		private string _Insured_Relationship__3;
		
		private string _Insurance_Carrier__3;
		
		private string _Policy_Number__3;
		
		private string _Group_Number__3;
		
		private string _Policy__3_Start_Date;
		
		private string _Policy__3_End_Date;

		public tbl_migration()
		{

		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_id", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal id
		{
			get
			{
				return this._id;
			}
			set
			{
				if ((this._id != value))
				{
					this._id = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Chart_Number", DbType="VarChar(100)")]
		public string Chart_Number
		{
			get
			{
				return this._Chart_Number;
			}
			set
			{
				if ((this._Chart_Number != value))
				{
					this._Chart_Number = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Case_Number", DbType="VarChar(100)")]
		public string Case_Number
		{
			get
			{
				return this._Case_Number;
			}
			set
			{
				if ((this._Case_Number != value))
				{
					this._Case_Number = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Guarantor", DbType="VarChar(100)")]
		public string Guarantor
		{
			get
			{
				return this._Guarantor;
			}
			set
			{
				if ((this._Guarantor != value))
				{
					this._Guarantor = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insured__1", DbType="VarChar(100)")]
		public string Insured__1
		{
			get
			{
				return this._Insured__1;
			}
			set
			{
				if ((this._Insured__1 != value))
				{
					this._Insured__1 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insured_Relationship__1", DbType="VarChar(100)")]
		public string Insured_Relationship__1
		{
			get
			{
				return this._Insured_Relationship__1;
			}
			set
			{
				if ((this._Insured_Relationship__1 != value))
				{
					this._Insured_Relationship__1 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_Carrier__1", DbType="VarChar(100)")]
		public string Insurance_Carrier__1
		{
			get
			{
				return this._Insurance_Carrier__1;
			}
			set
			{
				if ((this._Insurance_Carrier__1 != value))
				{
					this._Insurance_Carrier__1 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy_Number__1", DbType="VarChar(100)")]
		public string Policy_Number__1
		{
			get
			{
				return this._Policy_Number__1;
			}
			set
			{
				if ((this._Policy_Number__1 != value))
				{
					this._Policy_Number__1 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Group_Number__1", DbType="VarChar(100)")]
		public string Group_Number__1
		{
			get
			{
				return this._Group_Number__1;
			}
			set
			{
				if ((this._Group_Number__1 != value))
				{
					this._Group_Number__1 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy_is_Capitated", DbType="VarChar(100)")]
		public string Policy_is_Capitated
		{
			get
			{
				return this._Policy_is_Capitated;
			}
			set
			{
				if ((this._Policy_is_Capitated != value))
				{
					this._Policy_is_Capitated = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy__1_Start_Date", DbType="VarChar(100)")]
		public string Policy__1_Start_Date
		{
			get
			{
				return this._Policy__1_Start_Date;
			}
			set
			{
				if ((this._Policy__1_Start_Date != value))
				{
					this._Policy__1_Start_Date = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy__1_End_Date", DbType="VarChar(100)")]
		public string Policy__1_End_Date
		{
			get
			{
				return this._Policy__1_End_Date;
			}
			set
			{
				if ((this._Policy__1_End_Date != value))
				{
					this._Policy__1_End_Date = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Copayment_Amount", DbType="VarChar(100)")]
		public string Copayment_Amount
		{
			get
			{
				return this._Copayment_Amount;
			}
			set
			{
				if ((this._Copayment_Amount != value))
				{
					this._Copayment_Amount = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insured__2", DbType="VarChar(100)")]
		public string Insured__2
		{
			get
			{
				return this._Insured__2;
			}
			set
			{
				if ((this._Insured__2 != value))
				{
					this._Insured__2 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insured_Relationship__2", DbType="VarChar(100)")]
		public string Insured_Relationship__2
		{
			get
			{
				return this._Insured_Relationship__2;
			}
			set
			{
				if ((this._Insured_Relationship__2 != value))
				{
					this._Insured_Relationship__2 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_Carrier__2", DbType="VarChar(100)")]
		public string Insurance_Carrier__2
		{
			get
			{
				return this._Insurance_Carrier__2;
			}
			set
			{
				if ((this._Insurance_Carrier__2 != value))
				{
					this._Insurance_Carrier__2 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy_Number__2", DbType="VarChar(100)")]
		public string Policy_Number__2
		{
			get
			{
				return this._Policy_Number__2;
			}
			set
			{
				if ((this._Policy_Number__2 != value))
				{
					this._Policy_Number__2 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Group_Number__2", DbType="VarChar(100)")]
		public string Group_Number__2
		{
			get
			{
				return this._Group_Number__2;
			}
			set
			{
				if ((this._Group_Number__2 != value))
				{
					this._Group_Number__2 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy__2_Start_Date", DbType="VarChar(100)")]
		public string Policy__2_Start_Date
		{
			get
			{
				return this._Policy__2_Start_Date;
			}
			set
			{
				if ((this._Policy__2_Start_Date != value))
				{
					this._Policy__2_Start_Date = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy__2_End_Date", DbType="VarChar(100)")]
		public string Policy__2_End_Date
		{
			get
			{
				return this._Policy__2_End_Date;
			}
			set
			{
				if ((this._Policy__2_End_Date != value))
				{
					this._Policy__2_End_Date = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insured__3", DbType="VarChar(100)")]
		public string Insured__3
		{
			get
			{
				return this._Insured__3;
			}
			set
			{
				if ((this._Insured__3 != value))
				{
					this._Insured__3 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insured_Relationship__3", DbType="VarChar(100)")]
		public string Insured_Relationship__3
		{
			get
			{
				return this._Insured_Relationship__3;
			}
			set
			{
				if ((this._Insured_Relationship__3 != value))
				{
					this._Insured_Relationship__3 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_Carrier__3", DbType="VarChar(100)")]
		public string Insurance_Carrier__3
		{
			get
			{
				return this._Insurance_Carrier__3;
			}
			set
			{
				if ((this._Insurance_Carrier__3 != value))
				{
					this._Insurance_Carrier__3 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy_Number__3", DbType="VarChar(100)")]
		public string Policy_Number__3
		{
			get
			{
				return this._Policy_Number__3;
			}
			set
			{
				if ((this._Policy_Number__3 != value))
				{
					this._Policy_Number__3 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Group_Number__3", DbType="VarChar(100)")]
		public string Group_Number__3
		{
			get
			{
				return this._Group_Number__3;
			}
			set
			{
				if ((this._Group_Number__3 != value))
				{
					this._Group_Number__3 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy__3_Start_Date", DbType="VarChar(100)")]
		public string Policy__3_Start_Date
		{
			get
			{
				return this._Policy__3_Start_Date;
			}
			set
			{
				if ((this._Policy__3_Start_Date != value))
				{
					this._Policy__3_Start_Date = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy__3_End_Date", DbType="VarChar(100)")]
		public string Policy__3_End_Date
		{
			get
			{
				return this._Policy__3_End_Date;
			}
			set
			{
				if ((this._Policy__3_End_Date != value))
				{
					this._Policy__3_End_Date = value;
				}
			}
		}
	}
}

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Migration_Copy")]
	public partial class tbl_Migration_Copy
	{
		private decimal _id;
		
		private string _Chart_Number;
		
		private string _Case_Number;
		
		private string _Guarantor;
		
		private string _Insured__1;
		
		private string _Insured_Relationship__1;
		
		private string _Insurance_Carrier__1;
		
		private string _Policy_Number__1;
		
		private string _Group_Number__1;
		
		private string _Policy_is_Capitated;
		
		private string _Policy__1_Start_Date;
		
		private string _Policy__1_End_Date;
		
		private string _Copayment_Amount;
		
		private string _Insured__2;
		
		private string _Insured_Relationship__2;
		
		private string _Insurance_Carrier__2;
		
		private string _Policy_Number__2;
		
		private string _Group_Number__2;
		
		private string _Policy__2_Start_Date;
		
		private string _Policy__2_End_Date;
		
		private string _Insured__3;
		
		private string _Insured_Relationship__3;
		
		private string _Insurance_Carrier__3;
		
		private string _Policy_Number__3;
		
		private string _Group_Number__3;
		
		private string _Policy__3_Start_Date;
		
		private string _Policy__3_End_Date;

		public tbl_Migration_Copy()
		{
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_id", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal id
		{
			get
			{
				return this._id;
			}
			set
			{
				if ((this._id != value))
				{
					this._id = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Chart_Number", DbType="VarChar(100)")]
		public string Chart_Number
		{
			get
			{
				return this._Chart_Number;
			}
			set
			{
				if ((this._Chart_Number != value))
				{
					this._Chart_Number = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Case_Number", DbType="VarChar(100)")]
		public string Case_Number
		{
			get
			{
				return this._Case_Number;
			}
			set
			{
				if ((this._Case_Number != value))
				{
					this._Case_Number = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Guarantor", DbType="VarChar(100)")]
		public string Guarantor
		{
			get
			{
				return this._Guarantor;
			}
			set
			{
				if ((this._Guarantor != value))
				{
					this._Guarantor = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insured__1", DbType="VarChar(100)")]
		public string Insured__1
		{
			get
			{
				return this._Insured__1;
			}
			set
			{
				if ((this._Insured__1 != value))
				{
					this._Insured__1 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insured_Relationship__1", DbType="VarChar(100)")]
		public string Insured_Relationship__1
		{
			get
			{
				return this._Insured_Relationship__1;
			}
			set
			{
				if ((this._Insured_Relationship__1 != value))
				{
					this._Insured_Relationship__1 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_Carrier__1", DbType="VarChar(100)")]
		public string Insurance_Carrier__1
		{
			get
			{
				return this._Insurance_Carrier__1;
			}
			set
			{
				if ((this._Insurance_Carrier__1 != value))
				{
					this._Insurance_Carrier__1 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy_Number__1", DbType="VarChar(100)")]
		public string Policy_Number__1
		{
			get
			{
				return this._Policy_Number__1;
			}
			set
			{
				if ((this._Policy_Number__1 != value))
				{
					this._Policy_Number__1 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Group_Number__1", DbType="VarChar(100)")]
		public string Group_Number__1
		{
			get
			{
				return this._Group_Number__1;
			}
			set
			{
				if ((this._Group_Number__1 != value))
				{
					this._Group_Number__1 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy_is_Capitated", DbType="VarChar(100)")]
		public string Policy_is_Capitated
		{
			get
			{
				return this._Policy_is_Capitated;
			}
			set
			{
				if ((this._Policy_is_Capitated != value))
				{
					this._Policy_is_Capitated = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy__1_Start_Date", DbType="VarChar(100)")]
		public string Policy__1_Start_Date
		{
			get
			{
				return this._Policy__1_Start_Date;
			}
			set
			{
				if ((this._Policy__1_Start_Date != value))
				{
					this._Policy__1_Start_Date = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy__1_End_Date", DbType="VarChar(100)")]
		public string Policy__1_End_Date
		{
			get
			{
				return this._Policy__1_End_Date;
			}
			set
			{
				if ((this._Policy__1_End_Date != value))
				{
					this._Policy__1_End_Date = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Copayment_Amount", DbType="VarChar(100)")]
		public string Copayment_Amount
		{
			get
			{
				return this._Copayment_Amount;
			}
			set
			{
				if ((this._Copayment_Amount != value))
				{
					this._Copayment_Amount = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insured__2", DbType="VarChar(100)")]
		public string Insured__2
		{
			get
			{
				return this._Insured__2;
			}
			set
			{
				if ((this._Insured__2 != value))
				{
					this._Insured__2 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insured_Relationship__2", DbType="VarChar(100)")]
		public string Insured_Relationship__2
		{
			get
			{
				return this._Insured_Relationship__2;
			}
			set
			{
				if ((this._Insured_Relationship__2 != value))
				{
					this._Insured_Relationship__2 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_Carrier__2", DbType="VarChar(100)")]
		public string Insurance_Carrier__2
		{
			get
			{
				return this._Insurance_Carrier__2;
			}
			set
			{
				if ((this._Insurance_Carrier__2 != value))
				{
					this._Insurance_Carrier__2 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy_Number__2", DbType="VarChar(100)")]
		public string Policy_Number__2
		{
			get
			{
				return this._Policy_Number__2;
			}
			set
			{
				if ((this._Policy_Number__2 != value))
				{
					this._Policy_Number__2 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Group_Number__2", DbType="VarChar(100)")]
		public string Group_Number__2
		{
			get
			{
				return this._Group_Number__2;
			}
			set
			{
				if ((this._Group_Number__2 != value))
				{
					this._Group_Number__2 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy__2_Start_Date", DbType="VarChar(100)")]
		public string Policy__2_Start_Date
		{
			get
			{
				return this._Policy__2_Start_Date;
			}
			set
			{
				if ((this._Policy__2_Start_Date != value))
				{
					this._Policy__2_Start_Date = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy__2_End_Date", DbType="VarChar(100)")]
		public string Policy__2_End_Date
		{
			get
			{
				return this._Policy__2_End_Date;
			}
			set
			{
				if ((this._Policy__2_End_Date != value))
				{
					this._Policy__2_End_Date = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insured__3", DbType="VarChar(100)")]
		public string Insured__3
		{
			get
			{
				return this._Insured__3;
			}
			set
			{
				if ((this._Insured__3 != value))
				{
					this._Insured__3 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insured_Relationship__3", DbType="VarChar(100)")]
		public string Insured_Relationship__3
		{
			get
			{
				return this._Insured_Relationship__3;
			}
			set
			{
				if ((this._Insured_Relationship__3 != value))
				{
					this._Insured_Relationship__3 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_Carrier__3", DbType="VarChar(100)")]
		public string Insurance_Carrier__3
		{
			get
			{
				return this._Insurance_Carrier__3;
			}
			set
			{
				if ((this._Insurance_Carrier__3 != value))
				{
					this._Insurance_Carrier__3 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy_Number__3", DbType="VarChar(100)")]
		public string Policy_Number__3
		{
			get
			{
				return this._Policy_Number__3;
			}
			set
			{
				if ((this._Policy_Number__3 != value))
				{
					this._Policy_Number__3 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Group_Number__3", DbType="VarChar(100)")]
		public string Group_Number__3
		{
			get
			{
				return this._Group_Number__3;
			}
			set
			{
				if ((this._Group_Number__3 != value))
				{
					this._Group_Number__3 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy__3_Start_Date", DbType="VarChar(100)")]
		public string Policy__3_Start_Date
		{
			get
			{
				return this._Policy__3_Start_Date;
			}
			set
			{
				if ((this._Policy__3_Start_Date != value))
				{
					this._Policy__3_Start_Date = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy__3_End_Date", DbType="VarChar(100)")]
		public string Policy__3_End_Date
		{
			get
			{
				return this._Policy__3_End_Date;
			}
			set
			{
				if ((this._Policy__3_End_Date != value))
				{
					this._Policy__3_End_Date = value;
				}
			}
		}
	}
}


namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Migration_Copy_P")]
	public partial class tbl_Migration_Copy_P
	{
		private decimal _id;
		
		private string _Chart_Number;
		
		private string _Case_Number;
		
		private string _Guarantor;
		
		private string _Insured__1;
		
		private string _Insured_Relationship__1;
		
		private string _Insurance_Carrier__1;
		
		private string _Policy_Number__1;
		
		private string _Group_Number__1;
		
		private string _Policy_is_Capitated;
		
		private string _Policy__1_Start_Date;
		
		private string _Policy__1_End_Date;
		
		private string _Copayment_Amount;
		
		private string _Insured__2;
		
		private string _Insured_Relationship__2;
		
		private string _Insurance_Carrier__2;
		
		private string _Policy_Number__2;
		
		private string _Group_Number__2;
		
		private string _Policy__2_Start_Date;
		
		private string _Policy__2_End_Date;
		
		private string _Insured__3;
		
		private string _Insured_Relationship__3;
		
		private string _Insurance_Carrier__3;
		
		private string _Policy_Number__3;
		
		private string _Group_Number__3;
		
		private string _Policy__3_Start_Date;
		
		private string _Policy__3_End_Date;
	
		public tbl_Migration_Copy_P()
		{
		}
	
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_id", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal id
		{
			get
			{
				return this._id;
			}
			set
			{
				if ((this._id != value))
				{
					this._id = value;
				}
			}
		}
	
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Chart_Number", DbType="VarChar(100)")]
		public string Chart_Number
		{
			get
			{
				return this._Chart_Number;
			}
			set
			{
				if ((this._Chart_Number != value))
				{
					this._Chart_Number = value;
				}
			}
		}
	
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Case_Number", DbType="VarChar(100)")]
		public string Case_Number
		{
			get
			{
				return this._Case_Number;
			}
			set
			{
				if ((this._Case_Number != value))
				{
					this._Case_Number = value;
				}
			}
		}
	
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Guarantor", DbType="VarChar(100)")]
		public string Guarantor
		{
			get
			{
				return this._Guarantor;
			}
			set
			{
				if ((this._Guarantor != value))
				{
					this._Guarantor = value;
				}
			}
		}
	
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insured__1", DbType="VarChar(100)")]
		public string Insured__1
		{
			get
			{
				return this._Insured__1;
			}
			set
			{
				if ((this._Insured__1 != value))
				{
					this._Insured__1 = value;
				}
			}
		}
	
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insured_Relationship__1", DbType="VarChar(100)")]
		public string Insured_Relationship__1
		{
			get
			{
				return this._Insured_Relationship__1;
			}
			set
			{
				if ((this._Insured_Relationship__1 != value))
				{
					this._Insured_Relationship__1 = value;
				}
			}
		}
	
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_Carrier__1", DbType="VarChar(100)")]
		public string Insurance_Carrier__1
		{
			get
			{
				return this._Insurance_Carrier__1;
			}
			set
			{
				if ((this._Insurance_Carrier__1 != value))
				{
					this._Insurance_Carrier__1 = value;
				}
			}
		}
	
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy_Number__1", DbType="VarChar(100)")]
		public string Policy_Number__1
		{
			get
			{
				return this._Policy_Number__1;
			}
			set
			{
				if ((this._Policy_Number__1 != value))
				{
					this._Policy_Number__1 = value;
				}
			}
		}
	
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Group_Number__1", DbType="VarChar(100)")]
		public string Group_Number__1
		{
			get
			{
				return this._Group_Number__1;
			}
			set
			{
				if ((this._Group_Number__1 != value))
				{
					this._Group_Number__1 = value;
				}
			}
		}
	
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy_is_Capitated", DbType="VarChar(100)")]
		public string Policy_is_Capitated
		{
			get
			{
				return this._Policy_is_Capitated;
			}
			set
			{
				if ((this._Policy_is_Capitated != value))
				{
					this._Policy_is_Capitated = value;
				}
			}
		}
	
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy__1_Start_Date", DbType="VarChar(100)")]
		public string Policy__1_Start_Date
		{
			get
			{
				return this._Policy__1_Start_Date;
			}
			set
			{
				if ((this._Policy__1_Start_Date != value))
				{
					this._Policy__1_Start_Date = value;
				}
			}
		}
	
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy__1_End_Date", DbType="VarChar(100)")]
		public string Policy__1_End_Date
		{
			get
			{
				return this._Policy__1_End_Date;
			}
			set
			{
				if ((this._Policy__1_End_Date != value))
				{
					this._Policy__1_End_Date = value;
				}
			}
		}
	
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Copayment_Amount", DbType="VarChar(100)")]
		public string Copayment_Amount
		{
			get
			{
				return this._Copayment_Amount;
			}
			set
			{
				if ((this._Copayment_Amount != value))
				{
					this._Copayment_Amount = value;
				}
			}
		}
	
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insured__2", DbType="VarChar(100)")]
		public string Insured__2
		{
			get
			{
				return this._Insured__2;
			}
			set
			{
				if ((this._Insured__2 != value))
				{
					this._Insured__2 = value;
				}
			}
		}
	
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insured_Relationship__2", DbType="VarChar(100)")]
		public string Insured_Relationship__2
		{
			get
			{
				return this._Insured_Relationship__2;
			}
			set
			{
				if ((this._Insured_Relationship__2 != value))
				{
					this._Insured_Relationship__2 = value;
				}
			}
		}
	
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_Carrier__2", DbType="VarChar(100)")]
		public string Insurance_Carrier__2
		{
			get
			{
				return this._Insurance_Carrier__2;
			}
			set
			{
				if ((this._Insurance_Carrier__2 != value))
				{
					this._Insurance_Carrier__2 = value;
				}
			}
		}
	
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy_Number__2", DbType="VarChar(100)")]
		public string Policy_Number__2
		{
			get
			{
				return this._Policy_Number__2;
			}
			set
			{
				if ((this._Policy_Number__2 != value))
				{
					this._Policy_Number__2 = value;
				}
			}
		}
	
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Group_Number__2", DbType="VarChar(100)")]
		public string Group_Number__2
		{
			get
			{
				return this._Group_Number__2;
			}
			set
			{
				if ((this._Group_Number__2 != value))
				{
					this._Group_Number__2 = value;
				}
			}
		}
	
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy__2_Start_Date", DbType="VarChar(100)")]
		public string Policy__2_Start_Date
		{
			get
			{
				return this._Policy__2_Start_Date;
			}
			set
			{
				if ((this._Policy__2_Start_Date != value))
				{
					this._Policy__2_Start_Date = value;
				}
			}
		}
	
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy__2_End_Date", DbType="VarChar(100)")]
		public string Policy__2_End_Date
		{
			get
			{
				return this._Policy__2_End_Date;
			}
			set
			{
				if ((this._Policy__2_End_Date != value))
				{
					this._Policy__2_End_Date = value;
				}
			}
		}
	
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insured__3", DbType="VarChar(100)")]
		public string Insured__3
		{
			get
			{
				return this._Insured__3;
			}
			set
			{
				if ((this._Insured__3 != value))
				{
					this._Insured__3 = value;
				}
			}
		}
	
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insured_Relationship__3", DbType="VarChar(100)")]
		public string Insured_Relationship__3
		{
			get
			{
				return this._Insured_Relationship__3;
			}
			set
			{
				if ((this._Insured_Relationship__3 != value))
				{
					this._Insured_Relationship__3 = value;
				}
			}
		}
	
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_Carrier__3", DbType="VarChar(100)")]
		public string Insurance_Carrier__3
		{
			get
			{
				return this._Insurance_Carrier__3;
			}
			set
			{
				if ((this._Insurance_Carrier__3 != value))
				{
					this._Insurance_Carrier__3 = value;
				}
			}
		}
	
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy_Number__3", DbType="VarChar(100)")]
		public string Policy_Number__3
		{
			get
			{
				return this._Policy_Number__3;
			}
			set
			{
				if ((this._Policy_Number__3 != value))
				{
					this._Policy_Number__3 = value;
				}
			}
		}
	
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Group_Number__3", DbType="VarChar(100)")]
		public string Group_Number__3
		{
			get
			{
				return this._Group_Number__3;
			}
			set
			{
				if ((this._Group_Number__3 != value))
				{
					this._Group_Number__3 = value;
				}
			}
		}
	
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy__3_Start_Date", DbType="VarChar(100)")]
		public string Policy__3_Start_Date
		{
			get
			{
				return this._Policy__3_Start_Date;
			}
			set
			{
				if ((this._Policy__3_Start_Date != value))
				{
					this._Policy__3_Start_Date = value;
				}
			}
		}
	
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Policy__3_End_Date", DbType="VarChar(100)")]
		public string Policy__3_End_Date
		{
			get
			{
				return this._Policy__3_End_Date;
			}
			set
			{
				if ((this._Policy__3_End_Date != value))
				{
					this._Policy__3_End_Date = value;
				}
			}
		}
	}
}
#pragma warning restore 1591
