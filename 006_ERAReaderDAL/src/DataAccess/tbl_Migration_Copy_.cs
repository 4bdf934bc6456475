/*
 * Maps each row of dbo.tbl_Migration_Copy_S onto an object for LINQ to SQL. Each row has a decimal
 * id generated by the database and twenty-six text columns: chart, case and guarantor, then three
 * numbered insurance groups with insured, relationship, carrier, policy number, group number and
 * start and end dates. A DataContext builds instances through the empty constructor and writes the
 * private fields named by each ColumnAttribute's Storage, so the property setters run only when
 * application code assigns a value. Every text column is a nullable VarChar(100). The class does
 * no parsing, trimming or validation, so dates and the copayment stay as raw strings.
 */
using System;
using System.Data.Linq.Mapping;

namespace ERAReader.DAL.DataAccess
{
    /// <summary>
    /// The mapped table name ends in _S while the class name ends in an underscore. Queries through
    /// this type always hit dbo.tbl_Migration_Copy_S, so renaming the class leaves the mapping
    /// alone, but editing Name redirects every read and insert.
    /// </summary>
    [global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Migration_Copy_S")]
    public class tbl_Migration_Copy_
    {
        /// <summary>
        /// Holds the identity value. It stays 0 on a new instance until an insert is submitted and
        /// the generated number is copied back into this field.
        /// </summary>
        private decimal _id;

        /// <summary>
        /// The text fields start as null, and a NULL column loaded from the database also leaves
        /// them null rather than empty, so callers must null-check before calling string methods.
        /// </summary>
        private string _Chart_Number;

        private string _Case_Number;

        private string _Guarantor;

        private string _Insured__1;

        private string _Insured_Relationship__1;

        private string _Insurance_Carrier__1;

        private string _Policy_Number__1;

        private string _Group_Number__1;

        /// <summary>
        /// Only the first insurance group carries a capitation flag and a copayment; the second and
        /// third groups end with their start and end dates.
        /// </summary>
        private string _Policy_is_Capitated;

        private string _Policy__1_Start_Date;

        private string _Policy__1_End_Date;

        /// <summary>
        /// The copayment is stored as text, so a value such as 15.00 comes back exactly as written,
        /// and any arithmetic needs the caller to parse it first.
        /// </summary>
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

        /// <summary>
        /// LINQ to SQL needs this parameterless constructor to build an object for each result row
        /// before filling its fields, so it must stay even though it sets nothing.
        /// </summary>
        public tbl_Migration_Copy_()
        {
        }

        /// <summary>
        /// IsDbGenerated leaves this column out of INSERT statements so the IDENTITY column
        /// supplies the number, and AutoSync.Always reads it back into _id after inserts and
        /// updates. Decimal(18,0) holds whole numbers of up to 18 digits, so a new row might read
        /// back as 42 with no fractional part.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_id", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
        public decimal id
        {
            // Returns the stored field unchanged; there is no lazy load or conversion, so the
            // value is whatever was last materialized, synced or assigned.
            get
            {
                return this._id;
            }
            set
            {
                // The comparison is numeric, so assigning 42.0m when the field holds 42m counts as
                // equal and skips the write. No change event is raised either way; the DataContext
                // spots edits by comparing against the values it captured on load.
                if ((this._id != value))
                {
                    this._id = value;
                }
            }
        }

        /// <summary>
        /// No NOT NULL appears in this DbType, so the column accepts nulls. The setter does not
        /// check length against the 100 characters the column declares.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Chart_Number", DbType="VarChar(100)")]
        public string Chart_Number
        {
            get
            {
                return this._Chart_Number;
            }
            set
            {
                // String != compares by value, ordinally, so assigning a new string with the same
                // characters is a no-op. Null and an empty string differ, though: setting "" over
                // null stores the empty string.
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

        /// <summary>
        /// The first insurance group starts here: insured, relationship, carrier, policy number and
        /// group number, then the capitation flag, the policy dates and the copayment.
        /// </summary>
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

        /// <summary>
        /// Policy and group numbers are plain text, so leading zeros and embedded dashes survive
        /// round trips unchanged.
        /// </summary>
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

        /// <summary>
        /// Policy dates are VarChar rather than a date type, so no format is enforced. "01/02/2020"
        /// and "2020-01-02" are both stored as given, and sorting or comparing them as strings does
        /// not follow calendar order.
        /// </summary>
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

        /// <summary>
        /// The second insurance group repeats the first group's insured, relationship, carrier,
        /// policy and group columns without a capitation flag or copayment.
        /// </summary>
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

        /// <summary>
        /// The third insurance group has the same seven columns as the second, suffixed __3.
        /// </summary>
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

        /// <summary>
        /// This is the last mapped column; a new column needs its own field, a ColumnAttribute
        /// whose Storage names that field, and a matching column in the table.
        /// </summary>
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
