/*
 * Binds rows of dbo.tbl_Migration_Copy_P_Relation_Case_Num to objects through LINQ to SQL
 * attributes, with a column set identical to the other two migration copy tables. Its id is a
 * database-generated identity, and its twenty-six text columns cover chart, case and guarantor
 * plus three numbered groups of insured, relationship, carrier, policy number, group number and
 * policy dates. The DataContext uses the parameterless constructor and writes results into the
 * Storage fields directly, while callers go through the properties. Every value except id is a
 * nullable VarChar(100) string, carried without conversion.
 */
using System;
using System.Data.Linq.Mapping;

namespace ERAReader.DAL.DataAccess
{
    /// <summary>
    /// Only this Name differs from the sibling migration classes. Queries and inserts through this
    /// type touch dbo.tbl_Migration_Copy_P_Relation_Case_Num and no other table.
    /// </summary>
    [global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Migration_Copy_P_Relation_Case_Num")]
    public class tbl_Migration_Copy_P_Relation_Case_Num
    {
        /// <summary>
        /// Receives the identity value from the database. It is 0 on a new instance and is filled
        /// after SubmitChanges by the AutoSync setting on the id property.
        /// </summary>
        private decimal _id;

        private string _Chart_Number;

        /// <summary>
        /// The case number is text like the chart number, so "0042" and "42" are distinct values
        /// and any lookup or grouping by case must match the exact string.
        /// </summary>
        private string _Case_Number;

        /// <summary>
        /// The guarantor and the insured fields are independent columns. Nothing here links a
        /// guarantor to an insured person, so keeping them consistent is up to the code that fills
        /// them.
        /// </summary>
        private string _Guarantor;

        private string _Insured__1;

        private string _Insured_Relationship__1;

        private string _Insurance_Carrier__1;

        private string _Policy_Number__1;

        private string _Group_Number__1;

        /// <summary>
        /// This flag and the copayment after it belong only to the first insurance group; groups 2
        /// and 3 have no equivalents.
        /// </summary>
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

        /// <summary>
        /// This constructor must remain public and parameterless, because the LINQ to SQL mapper
        /// creates an instance per row through it before setting the fields.
        /// </summary>
        public tbl_Migration_Copy_P_Relation_Case_Num()
        {
        }

        /// <summary>
        /// Decimal(18,0) NOT NULL IDENTITY makes the database assign a whole number on insert.
        /// IsDbGenerated keeps the column out of INSERT statements, and AutoSync.Always copies the
        /// assigned value back into _id after inserts and updates.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_id", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
        public decimal id
        {
            // The getter simply hands back the field. Before a submit on a new object this is 0,
            // which can collide with other unsaved objects if used as a key.
            get
            {
                return this._id;
            }
            set
            {
                // The setter only writes when the value differs numerically, so 10m and 10.0m are
                // equal and the write is skipped. No notification is raised, and change tracking
                // relies on the DataContext's snapshot of loaded values.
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
            // The != check stops a redundant write when the same text is assigned, but null and ""
            // are distinct strings, so clearing a value with "" stores it.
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

        /// <summary>
        /// The first insurance group begins here. Its columns run through the copayment, and the
        /// numeric suffix __1 ties each field to the group.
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

        /// <summary>
        /// The capitation value is stored as text with no fixed vocabulary, so any check on it must
        /// compare the exact strings written by the loader.
        /// </summary>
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
        /// Policy dates are VarChar(100) strings, not DateTime, so invalid or mixed-format dates
        /// load without error. Converting them, for example with DateTime.TryParse, is left to the
        /// caller.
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
        /// The copayment string may be null, empty or non-numeric, since the column is free text;
        /// parsing code should handle all three.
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
        /// The second insurance group repeats insured, relationship, carrier, policy number, group
        /// number and dates under the __2 suffix, without the capitation flag and copayment of
        /// group 1.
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

        /// <summary>
        /// Group numbers are stored verbatim as text, so spacing and punctuation from the source
        /// are kept and affect equality checks.
        /// </summary>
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
        /// The third and last insurance group uses the __3 suffix, and its columns are also
        /// nullable VarChar(100).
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
        /// This is the final column. Storage names the field LINQ to SQL fills on load, so renaming
        /// _Policy__3_End_Date without updating this attribute breaks materialization.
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
