/*
 * Represents a row of dbo.tbl_Migration_Copy_P_Relation for LINQ to SQL, with the same columns and
 * types as the tbl_Migration_Copy_ class: an identity decimal id, chart, case and guarantor text,
 * and three numbered insurance groups. When a query runs, the DataContext creates an object with
 * the empty constructor and fills the private fields named in Storage directly, without calling
 * the setters. Application code then reads and writes through the properties, and the DataContext
 * compares the fields against their loaded values to decide what to update. All text columns are
 * nullable VarChar(100) and are kept as strings with no conversion.
 */
using System;
using System.Data.Linq.Mapping;

namespace ERAReader.DAL.DataAccess
{
    /// <summary>
    /// Name ties this class to dbo.tbl_Migration_Copy_P_Relation. Because the columns match the
    /// other migration tables, copying between them is a field-by-field assignment, but each type
    /// can only be queried against its own table.
    /// </summary>
    [global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Migration_Copy_P_Relation")]
    public class tbl_Migration_Copy_P_Relation
    {
        /// <summary>
        /// Backing store for the identity column. It is written by the mapper on load and by
        /// AutoSync after a submit, and it defaults to 0 on new objects.
        /// </summary>
        private decimal _id;

        /// <summary>
        /// Each text field mirrors one VarChar(100) column. A database NULL arrives as a null
        /// reference here, not as an empty string.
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
        /// The capitation flag is a free-text column, so any true/false meaning depends on the
        /// strings callers store; the code here does not interpret it.
        /// </summary>
        private string _Policy_is_Capitated;

        private string _Policy__1_Start_Date;

        private string _Policy__1_End_Date;

        /// <summary>
        /// This is the last column of the first insurance group. The second group repeats the same
        /// set minus this field and the capitation flag.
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
        /// The empty constructor lets LINQ to SQL instantiate a row object before populating its
        /// fields from a result set, and it lets callers create a new row to insert. It initializes
        /// nothing, so every string starts null and id starts at 0.
        /// </summary>
        public tbl_Migration_Copy_P_Relation()
        {
        }

        /// <summary>
        /// This identity column is filled by the database: IsDbGenerated omits it from inserts, and
        /// AutoSync.Always pulls the current value back after each insert or update. A freshly
        /// created object therefore reads 0 here until SubmitChanges completes.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_id", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
        public decimal id
        {
            get
            {
                return this._id;
            }
            // Setting id by hand only changes the in-memory value. Because the column is
            // generated, the inserted row gets the database's number and the sync afterwards
            // overwrites whatever was assigned.
            set
            {
                // Decimal equality ignores trailing zeros, so 7m and 7.00m are treated as the same
                // id and no assignment happens.
                if ((this._id != value))
                {
                    this._id = value;
                }
            }
        }

        /// <summary>
        /// Chart_Number is nullable text capped at 100 characters by its declared DbType; the
        /// property itself accepts any length or null.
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
                // The guard compares string contents, not references. Re-assigning "A100" over
                // "A100" does nothing, while changing null to "A100" or "A100" to "" does store
                // the new value.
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
        /// The insured, relationship and carrier columns for the first group sit side by side, and
        /// callers pairing them must keep matching suffixes, such as __1 with __1.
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
        /// The start and end dates are strings with no format check, so one row may hold "3/1/2021"
        /// and another "2021-03-01". Any date logic must parse them explicitly.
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

        /// <summary>
        /// Holding the copayment as text preserves symbols or blanks from the source unchanged, but
        /// summing or comparing amounts requires a parse that can fail on such values.
        /// </summary>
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
        /// The second insurance group has seven columns: insured, relationship, carrier, policy
        /// number, group number and two dates, with no copayment or capitation column.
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
        /// The third insurance group mirrors the second, differing only in the __3 suffix of each
        /// field and column.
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

        /// <summary>
        /// Policy numbers are text, so a value like 00123 keeps its leading zeros instead of being
        /// read back as 123.
        /// </summary>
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
        /// This is the final mapped property. Adding a column means adding a field, a property
        /// whose ColumnAttribute Storage names that field, and the column in the table, since the
        /// mapper matches on these names.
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
