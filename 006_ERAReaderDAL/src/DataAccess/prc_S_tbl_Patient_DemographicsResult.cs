/*
 * Holds one row of 66 columns as a plain object: LINQ to SQL binds each property to a result
 * column through ColumnAttribute. The class has no TableAttribute, so it describes the shape of
 * query rows rather than a mapped table, and it raises no change notifications. When LINQ to SQL
 * reads a row, it writes each column straight into the private field named by Storage, so the
 * setters run only when other code assigns a property. Every setter compares the new value with
 * the stored one and writes only when they differ. Nothing here validates, trims or range-checks a
 * value.
 */
namespace ERAReader.DAL.DataAccess
{
    public class prc_S_tbl_Patient_DemographicsResult
    {
        /// <summary>
        /// These are the backing fields named by each property's Storage string. LINQ to SQL fills
        /// them directly when it reads a row, so renaming a field means changing its Storage string
        /// to match. Until they are set, strings are null, nullable values have no value and this
        /// decimal is 0.
        /// </summary>
        private decimal _N_Patient_ID;
        private string _VC_Patient_Chart_No;
        private string _VC_Patient_Last_Name;
        private string _VC_Patient_First_Name;
        private string _VC_Patient_Middle_Initial;
        private string _VC_Patient_Suffix_Name;
        private string _VC_Patient_Home_Address1;
        private string _VC_Patient_Home_Address2;
        private string _VC_Patient_Home_City;
        private string _VC_Patient_Home_State;
        private string _VC_Patient_Home_Zip_Code;
        private string _VC_Patient_Home_Country;
        private string _VC_Patient_Home_Phone;
        private string _VC_Patient_Work_Phone;
        private string _VC_Patient_Cell_Phone;
        private string _VC_Patient_Personal_Email;
        private string _VC_Patient_Work_Email;
        /// <summary>
        /// Nullable, so a database NULL in a SmallDateTime column can be represented; a plain
        /// DateTime has no way to hold it.
        /// </summary>
        private System.Nullable<System.DateTime> _SDT_Patient_DOB;
        private string _VC_Patient_Gender;
        private string _VC_Patient_Maritial_Status;
        private string _VC_Patient_SSN;
        private string _VC_Patient_Emergency_Contact_Info;
        private string _VC_Patient_Gurantor_Relationship;
        private string _VC_Patient_Gurantor_Last_Name;
        private string _VC_Patient_Gurantor_First_Name;
        /// <summary>
        /// Despite the VC_ prefix it shares with the text fields, this holds a nullable DateTime,
        /// and its column is typed SmallDateTime.
        /// </summary>
        private System.Nullable<System.DateTime> _VC_Patient_Gurantor_DOB;
        private string _VC_Patient_Gurantor_Gender;
        private string _VC_Patient_Gurantor_SSN;
        private string _VC_Patient_Gurantor_Personal_Email;
        private string _VC_Patient_Gurantor_Home_Address1;
        private string _VC_Patient_Gurantor_Home_Address2;
        private string _VC_Patient_Gurantor_City;
        private string _VC_Patient_Gurantor_State;
        private string _VC_Patient_Gurantor_Zip_Code;
        private string _VC_Patient_Gurantor_Country;
        private string _VC_Patient_Gurantor_Cell_Phone;
        private string _VC_Patient_Gurantor_Home_Phone;
        private string _VC_Patient_Gurantor_Work_Phone;
        private string _VC_Patient_Primary_Insurance_Name;
        private string _VC_Patient_Primary_Policy_Holder_Name;
        private string _VC_Patient_Primary_Policy_Holder_Relationship;
        private string _VC_Patient_Primary_Policy_No;
        private string _VC_Patient_Primary_Group_No;
        private System.Nullable<System.DateTime> _SDT_Patient_Primary_Policy_Date;
        private System.Nullable<System.DateTime> _SDT_Patient_Primary_Start_Date;
        private System.Nullable<System.DateTime> _SDT_Patient_Primary_End_Date;
        private string _VC_Patient_Secondary_Insurance_Name;
        private string _VC_Patient_Secondary_Policy_Holder_Name;
        private string _VC_Patient_Secondary_Policy_Holder_Relationship;
        private string _VC_Patient_Secondary_Policy_No;
        private string _VC_Patient_Secondary_Group_No;
        private System.Nullable<System.DateTime> _SDT_Patient_Secondary_Policy_Date;
        private System.Nullable<System.DateTime> _SDT_Patient_Secondary_Start_Date;
        private System.Nullable<System.DateTime> _SDT_Patient_Secondary_End_Date;
        private string _VC_Patient_Primary_Care_Physician;
        private string _VC_Patient_Referral_Source;
        private string _VC_Patient_Referring_Physician;
        private string _VC_Patient_Supervising_Physician;
        /// <summary>
        /// Bit columns map to nullable bool here, so there are three states: true, false, and no
        /// value when the column is NULL.
        /// </summary>
        private System.Nullable<bool> _B_Patient_Signature_online;
        private System.Nullable<System.DateTime> _SDT_Patient_Signature_Date;
        private string _VC_Patient_Created_By_IDF;
        private System.Nullable<System.DateTime> _SDT_Patient_Created_On;
        private string _VC_Patient_Modified_By_IDF;
        private System.Nullable<System.DateTime> _SDT_Patient_Modified_On;
        private System.Nullable<System.DateTime> _SDT_Patient_Last_Visited_On;
        /// <summary>
        /// When this has no value it is neither true nor false, so both B_Patient_Is_Deleted ==
        /// true and B_Patient_Is_Deleted == false evaluate to false for that row.
        /// </summary>
        private System.Nullable<bool> _B_Patient_Is_Deleted;
        /// <summary>
        /// LINQ to SQL creates result objects through this parameterless constructor before it
        /// fills their fields. The constructor sets nothing, so every field starts at its default.
        /// </summary>
        public prc_S_tbl_Patient_DemographicsResult()
        {
        }
        /// <summary>
        /// This is the only non-nullable property: Decimal(18,0) NOT NULL maps to a plain decimal,
        /// so an object that was never filled reads 0 rather than null. Scale 0 means whole numbers
        /// of up to 18 digits in the column type, but the setter accepts fractions, so 12.5 stays
        /// 12.5 in this object.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Patient_ID", DbType="Decimal(18,0) NOT NULL")]
        public decimal N_Patient_ID
        {
            get
            {
                return this._N_Patient_ID;
            }
            set
            {
                // Decimal != ignores trailing zeros. Assigning 5.00 while 5 is stored counts as
                // equal, so the write is skipped and the stored value keeps scale 0.
                if ((this._N_Patient_ID != value))
                {
					this._N_Patient_ID = value;
                }
            }
        }
        /// <summary>
        /// ColumnAttribute gives no Name, so the bound column name is the property name itself;
        /// renaming the property changes which result column fills it. VarChar(50) describes the
        /// column width, but nothing here checks it.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Chart_No", DbType="VarChar(50)")]
        public string VC_Patient_Chart_No
        {
            get
            {
                return this._VC_Patient_Chart_No;
            }
            set
            {
                // String != compares ordinally and case-sensitively, so "A12" replacing "a12" is
                // written, and null and "" count as different values.
                if ((this._VC_Patient_Chart_No != value))
                {
					this._VC_Patient_Chart_No = value;
                }
            }
        }
        /// <summary>
        /// VarChar(35) describes the column only. The setter keeps whatever length it is given, so
        /// a 40-character name stays 40 characters in this object.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Last_Name", DbType="VarChar(35)")]
        public string VC_Patient_Last_Name
        {
            get
            {
                return this._VC_Patient_Last_Name;
            }
            set
            {
                if ((this._VC_Patient_Last_Name != value))
                {
					this._VC_Patient_Last_Name = value;
                }
            }
        }
        /// <summary>
        /// Uses the same 35-character column type as the last name. The two are separate
        /// properties, and this class does no combined formatting of them.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_First_Name", DbType="VarChar(35)")]
        public string VC_Patient_First_Name
        {
            get
            {
                return this._VC_Patient_First_Name;
            }
            set
            {
                if ((this._VC_Patient_First_Name != value))
                {
					this._VC_Patient_First_Name = value;
                }
            }
        }
        /// <summary>
        /// Length 5 is the shortest text column type in this class, shared with the suffix. Longer
        /// strings are still stored unchanged in the field.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Middle_Initial", DbType="VarChar(5)")]
        public string VC_Patient_Middle_Initial
        {
            get
            {
                return this._VC_Patient_Middle_Initial;
            }
            set
            {
                if ((this._VC_Patient_Middle_Initial != value))
                {
					this._VC_Patient_Middle_Initial = value;
                }
            }
        }
        /// <summary>
        /// A VarChar(5) column like the middle initial. Null and an empty string are distinct
        /// states for the setter's comparison.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Suffix_Name", DbType="VarChar(5)")]
        public string VC_Patient_Suffix_Name
        {
            get
            {
                return this._VC_Patient_Suffix_Name;
            }
            set
            {
                if ((this._VC_Patient_Suffix_Name != value))
                {
					this._VC_Patient_Suffix_Name = value;
                }
            }
        }
        /// <summary>
        /// The first of two 50-character home address lines. Each line maps to its own column, and
        /// this class never joins them.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Home_Address1", DbType="VarChar(50)")]
        public string VC_Patient_Home_Address1
        {
            get
            {
                return this._VC_Patient_Home_Address1;
            }
            set
            {
                if ((this._VC_Patient_Home_Address1 != value))
                {
					this._VC_Patient_Home_Address1 = value;
                }
            }
        }
        /// <summary>
        /// Independent of the first line: it can hold a value while VC_Patient_Home_Address1 is
        /// null, since nothing here ties the two together.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Home_Address2", DbType="VarChar(50)")]
        public string VC_Patient_Home_Address2
        {
            get
            {
                return this._VC_Patient_Home_Address2;
            }
            set
            {
                if ((this._VC_Patient_Home_Address2 != value))
                {
					this._VC_Patient_Home_Address2 = value;
                }
            }
        }
        /// <summary>
        /// City and state share the VarChar(35) type, so the state column is as wide as the city
        /// column.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Home_City", DbType="VarChar(35)")]
        public string VC_Patient_Home_City
        {
            get
            {
                return this._VC_Patient_Home_City;
            }
            set
            {
                if ((this._VC_Patient_Home_City != value))
                {
					this._VC_Patient_Home_City = value;
                }
            }
        }
        /// <summary>
        /// Free text up to 35 characters in the column type. Nothing here restricts the value to a
        /// code list.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Home_State", DbType="VarChar(35)")]
        public string VC_Patient_Home_State
        {
            get
            {
                return this._VC_Patient_Home_State;
            }
            set
            {
                if ((this._VC_Patient_Home_State != value))
                {
					this._VC_Patient_Home_State = value;
                }
            }
        }
        /// <summary>
        /// VarChar(10) fits five digits, a hyphen and four more digits (5 + 1 + 4 = 10 characters).
        /// Because the value stays a string, leading zeros survive, which a numeric type would
        /// drop.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Home_Zip_Code", DbType="VarChar(10)")]
        public string VC_Patient_Home_Zip_Code
        {
            get
            {
                return this._VC_Patient_Home_Zip_Code;
            }
            set
            {
                if ((this._VC_Patient_Home_Zip_Code != value))
                {
					this._VC_Patient_Home_Zip_Code = value;
                }
            }
        }
        /// <summary>
        /// The home country column is VarChar(30), narrower than the guarantor country column at
        /// 50. A 40-character country therefore fits the guarantor column type but not this one.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Home_Country", DbType="VarChar(30)")]
        public string VC_Patient_Home_Country
        {
            get
            {
                return this._VC_Patient_Home_Country;
            }
            set
            {
                if ((this._VC_Patient_Home_Country != value))
                {
					this._VC_Patient_Home_Country = value;
                }
            }
        }
        /// <summary>
        /// Each of the three patient phone columns is VarChar(20) and is held as a string, so
        /// formatting characters are kept exactly as supplied.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Home_Phone", DbType="VarChar(20)")]
        public string VC_Patient_Home_Phone
        {
            get
            {
                return this._VC_Patient_Home_Phone;
            }
            set
            {
                if ((this._VC_Patient_Home_Phone != value))
                {
					this._VC_Patient_Home_Phone = value;
                }
            }
        }
        /// <summary>
        /// Uses the same 20-character phone type as the home phone. No normalization links the
        /// three phone properties.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Work_Phone", DbType="VarChar(20)")]
        public string VC_Patient_Work_Phone
        {
            get
            {
                return this._VC_Patient_Work_Phone;
            }
            set
            {
                if ((this._VC_Patient_Work_Phone != value))
                {
					this._VC_Patient_Work_Phone = value;
                }
            }
        }
        /// <summary>
        /// The last of the three patient phones. Each setter compares and writes only its own
        /// field.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Cell_Phone", DbType="VarChar(20)")]
        public string VC_Patient_Cell_Phone
        {
            get
            {
                return this._VC_Patient_Cell_Phone;
            }
            set
            {
                if ((this._VC_Patient_Cell_Phone != value))
                {
					this._VC_Patient_Cell_Phone = value;
                }
            }
        }
        /// <summary>
        /// The personal and work email columns are both VarChar(100), and the setter does no format
        /// check.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Personal_Email", DbType="VarChar(100)")]
        public string VC_Patient_Personal_Email
        {
            get
            {
                return this._VC_Patient_Personal_Email;
            }
            set
            {
                if ((this._VC_Patient_Personal_Email != value))
                {
					this._VC_Patient_Personal_Email = value;
                }
            }
        }
        /// <summary>
        /// The second email column, at the same width. It may equal the personal email, because
        /// each field is compared only with its own previous value.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Work_Email", DbType="VarChar(100)")]
        public string VC_Patient_Work_Email
        {
            get
            {
                return this._VC_Patient_Work_Email;
            }
            set
            {
                if ((this._VC_Patient_Work_Email != value))
                {
					this._VC_Patient_Work_Email = value;
                }
            }
        }
        /// <summary>
        /// SmallDateTime keeps whole minutes and covers a narrower range than DateTime. The
        /// property keeps the full DateTime, so 10:15:42 set here stays 10:15:42 in memory, even
        /// though the column type would round it to 10:16.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Patient_DOB", DbType="SmallDateTime")]
        public System.Nullable<System.DateTime> SDT_Patient_DOB
        {
            get
            {
                return this._SDT_Patient_DOB;
            }
            set
            {
                if ((this._SDT_Patient_DOB != value))
                {
					this._SDT_Patient_DOB = value;
                }
            }
        }
        /// <summary>
        /// VarChar(15) text rather than an enum or code type, so any string up to that width fits
        /// the column.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gender", DbType="VarChar(15)")]
        public string VC_Patient_Gender
        {
            get
            {
                return this._VC_Patient_Gender;
            }
            set
            {
                if ((this._VC_Patient_Gender != value))
                {
					this._VC_Patient_Gender = value;
                }
            }
        }
        /// <summary>
        /// A twenty-character text column. The property keeps whatever spelling it is given.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Maritial_Status", DbType="VarChar(20)")]
        public string VC_Patient_Maritial_Status
        {
            get
            {
                return this._VC_Patient_Maritial_Status;
            }
            set
            {
                if ((this._VC_Patient_Maritial_Status != value))
                {
					this._VC_Patient_Maritial_Status = value;
                }
            }
        }
        /// <summary>
        /// VarChar(100), the same width as the email columns rather than a short fixed width. The
        /// string is kept exactly as assigned.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_SSN", DbType="VarChar(100)")]
        public string VC_Patient_SSN
        {
            get
            {
                return this._VC_Patient_SSN;
            }
            set
            {
                if ((this._VC_Patient_SSN != value))
                {
					this._VC_Patient_SSN = value;
                }
            }
        }
        /// <summary>
        /// The widest column in this class, at VarChar(200): a single free-text field rather than
        /// separate columns.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Emergency_Contact_Info", DbType="VarChar(200)")]
        public string VC_Patient_Emergency_Contact_Info
        {
            get
            {
                return this._VC_Patient_Emergency_Contact_Info;
            }
            set
            {
                if ((this._VC_Patient_Emergency_Contact_Info != value))
                {
					this._VC_Patient_Emergency_Contact_Info = value;
                }
            }
        }
        /// <summary>
        /// The guarantor relationship is VarChar(20), narrower than the 30-character policy-holder
        /// relationship columns further down.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_Relationship", DbType="VarChar(20)")]
        public string VC_Patient_Gurantor_Relationship
        {
            get
            {
                return this._VC_Patient_Gurantor_Relationship;
            }
            set
            {
                if ((this._VC_Patient_Gurantor_Relationship != value))
                {
					this._VC_Patient_Gurantor_Relationship = value;
                }
            }
        }
        /// <summary>
        /// The guarantor name columns mirror the patient name widths, 35 characters each.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_Last_Name", DbType="VarChar(35)")]
        public string VC_Patient_Gurantor_Last_Name
        {
            get
            {
                return this._VC_Patient_Gurantor_Last_Name;
            }
            set
            {
                if ((this._VC_Patient_Gurantor_Last_Name != value))
                {
					this._VC_Patient_Gurantor_Last_Name = value;
                }
            }
        }
        /// <summary>
        /// Paired with the guarantor last name. Unlike the patient, the guarantor has no middle
        /// initial or suffix property.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_First_Name", DbType="VarChar(35)")]
        public string VC_Patient_Gurantor_First_Name
        {
            get
            {
                return this._VC_Patient_Gurantor_First_Name;
            }
            set
            {
                if ((this._VC_Patient_Gurantor_First_Name != value))
                {
					this._VC_Patient_Gurantor_First_Name = value;
                }
            }
        }
        /// <summary>
        /// A nullable DateTime on a SmallDateTime column, like the patient's. Null here means the
        /// row carried no value.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_DOB", DbType="SmallDateTime")]
        public System.Nullable<System.DateTime> VC_Patient_Gurantor_DOB
        {
            get
            {
                return this._VC_Patient_Gurantor_DOB;
            }
            set
            {
                if ((this._VC_Patient_Gurantor_DOB != value))
                {
					this._VC_Patient_Gurantor_DOB = value;
                }
            }
        }
        /// <summary>
        /// The same VarChar(15) width as the patient gender column.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_Gender", DbType="VarChar(15)")]
        public string VC_Patient_Gurantor_Gender
        {
            get
            {
                return this._VC_Patient_Gurantor_Gender;
            }
            set
            {
                if ((this._VC_Patient_Gurantor_Gender != value))
                {
					this._VC_Patient_Gurantor_Gender = value;
                }
            }
        }
        /// <summary>
        /// The same 100-character width as the patient column of the same kind, and the value is
        /// kept exactly as assigned.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_SSN", DbType="VarChar(100)")]
        public string VC_Patient_Gurantor_SSN
        {
            get
            {
                return this._VC_Patient_Gurantor_SSN;
            }
            set
            {
                if ((this._VC_Patient_Gurantor_SSN != value))
                {
					this._VC_Patient_Gurantor_SSN = value;
                }
            }
        }
        /// <summary>
        /// The guarantor has only one email column, at the same 100-character width as the patient
        /// emails.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_Personal_Email", DbType="VarChar(100)")]
        public string VC_Patient_Gurantor_Personal_Email
        {
            get
            {
                return this._VC_Patient_Gurantor_Personal_Email;
            }
            set
            {
                if ((this._VC_Patient_Gurantor_Personal_Email != value))
                {
					this._VC_Patient_Gurantor_Personal_Email = value;
                }
            }
        }
        /// <summary>
        /// The guarantor address lines use the same 50-character width as the patient's.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_Home_Address1", DbType="VarChar(50)")]
        public string VC_Patient_Gurantor_Home_Address1
        {
            get
            {
                return this._VC_Patient_Gurantor_Home_Address1;
            }
            set
            {
                if ((this._VC_Patient_Gurantor_Home_Address1 != value))
                {
					this._VC_Patient_Gurantor_Home_Address1 = value;
                }
            }
        }
        /// <summary>
        /// The second guarantor address line, independent of the first, as with the patient.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_Home_Address2", DbType="VarChar(50)")]
        public string VC_Patient_Gurantor_Home_Address2
        {
            get
            {
                return this._VC_Patient_Gurantor_Home_Address2;
            }
            set
            {
                if ((this._VC_Patient_Gurantor_Home_Address2 != value))
                {
					this._VC_Patient_Gurantor_Home_Address2 = value;
                }
            }
        }
        /// <summary>
        /// Named _City without the Home_ segment that the patient's city has, yet it has the same
        /// VarChar(35) width. The difference matters because the property name is also the bound
        /// column name.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_City", DbType="VarChar(35)")]
        public string VC_Patient_Gurantor_City
        {
            get
            {
                return this._VC_Patient_Gurantor_City;
            }
            set
            {
                if ((this._VC_Patient_Gurantor_City != value))
                {
					this._VC_Patient_Gurantor_City = value;
                }
            }
        }
        /// <summary>
        /// VarChar(35), matching the patient state width.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_State", DbType="VarChar(35)")]
        public string VC_Patient_Gurantor_State
        {
            get
            {
                return this._VC_Patient_Gurantor_State;
            }
            set
            {
                if ((this._VC_Patient_Gurantor_State != value))
                {
					this._VC_Patient_Gurantor_State = value;
                }
            }
        }
        /// <summary>
        /// VarChar(10) like the patient zip code, and kept as a string so leading zeros survive.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_Zip_Code", DbType="VarChar(10)")]
        public string VC_Patient_Gurantor_Zip_Code
        {
            get
            {
                return this._VC_Patient_Gurantor_Zip_Code;
            }
            set
            {
                if ((this._VC_Patient_Gurantor_Zip_Code != value))
                {
					this._VC_Patient_Gurantor_Zip_Code = value;
                }
            }
        }
        /// <summary>
        /// VarChar(50), wider than the patient's 30-character country column.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_Country", DbType="VarChar(50)")]
        public string VC_Patient_Gurantor_Country
        {
            get
            {
                return this._VC_Patient_Gurantor_Country;
            }
            set
            {
                if ((this._VC_Patient_Gurantor_Country != value))
                {
					this._VC_Patient_Gurantor_Country = value;
                }
            }
        }
        /// <summary>
        /// The guarantor phones run cell, home, work, while the patient phones run home, work,
        /// cell. The order has no effect, because columns bind by name, not by position.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_Cell_Phone", DbType="VarChar(20)")]
        public string VC_Patient_Gurantor_Cell_Phone
        {
            get
            {
                return this._VC_Patient_Gurantor_Cell_Phone;
            }
            set
            {
                if ((this._VC_Patient_Gurantor_Cell_Phone != value))
                {
					this._VC_Patient_Gurantor_Cell_Phone = value;
                }
            }
        }
        /// <summary>
        /// 20-character phone text, like the other phones.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_Home_Phone", DbType="VarChar(20)")]
        public string VC_Patient_Gurantor_Home_Phone
        {
            get
            {
                return this._VC_Patient_Gurantor_Home_Phone;
            }
            set
            {
                if ((this._VC_Patient_Gurantor_Home_Phone != value))
                {
					this._VC_Patient_Gurantor_Home_Phone = value;
                }
            }
        }
        /// <summary>
        /// The last guarantor phone, with the same width and the same compare-then-write setter as
        /// the others.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Gurantor_Work_Phone", DbType="VarChar(20)")]
        public string VC_Patient_Gurantor_Work_Phone
        {
            get
            {
                return this._VC_Patient_Gurantor_Work_Phone;
            }
            set
            {
                if ((this._VC_Patient_Gurantor_Work_Phone != value))
                {
					this._VC_Patient_Gurantor_Work_Phone = value;
                }
            }
        }
        /// <summary>
        /// The primary block has eight members: name, holder name, holder relationship, policy and
        /// group numbers, and three dates. The secondary block matches it member for member with
        /// identical column types.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Primary_Insurance_Name", DbType="VarChar(50)")]
        public string VC_Patient_Primary_Insurance_Name
        {
            get
            {
                return this._VC_Patient_Primary_Insurance_Name;
            }
            set
            {
                if ((this._VC_Patient_Primary_Insurance_Name != value))
                {
					this._VC_Patient_Primary_Insurance_Name = value;
                }
            }
        }
        /// <summary>
        /// The holder name is one VarChar(75) column, not split into first and last the way the
        /// patient and guarantor names are.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Primary_Policy_Holder_Name", DbType="VarChar(75)")]
        public string VC_Patient_Primary_Policy_Holder_Name
        {
            get
            {
                return this._VC_Patient_Primary_Policy_Holder_Name;
            }
            set
            {
                if ((this._VC_Patient_Primary_Policy_Holder_Name != value))
                {
					this._VC_Patient_Primary_Policy_Holder_Name = value;
                }
            }
        }
        /// <summary>
        /// VarChar(30), wider than the 20-character guarantor relationship column.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Primary_Policy_Holder_Relationship", DbType="VarChar(30)")]
        public string VC_Patient_Primary_Policy_Holder_Relationship
        {
            get
            {
                return this._VC_Patient_Primary_Policy_Holder_Relationship;
            }
            set
            {
                if ((this._VC_Patient_Primary_Policy_Holder_Relationship != value))
                {
					this._VC_Patient_Primary_Policy_Holder_Relationship = value;
                }
            }
        }
        /// <summary>
        /// The policy and group numbers are VarChar(15) text, so leading zeros and letters are
        /// kept; a numeric type would lose them.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Primary_Policy_No", DbType="VarChar(15)")]
        public string VC_Patient_Primary_Policy_No
        {
            get
            {
                return this._VC_Patient_Primary_Policy_No;
            }
            set
            {
                if ((this._VC_Patient_Primary_Policy_No != value))
                {
					this._VC_Patient_Primary_Policy_No = value;
                }
            }
        }
        /// <summary>
        /// The same 15-character width as the policy number.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Primary_Group_No", DbType="VarChar(15)")]
        public string VC_Patient_Primary_Group_No
        {
            get
            {
                return this._VC_Patient_Primary_Group_No;
            }
            set
            {
                if ((this._VC_Patient_Primary_Group_No != value))
                {
					this._VC_Patient_Primary_Group_No = value;
                }
            }
        }
        /// <summary>
        /// Each policy has three nullable SmallDateTime values. Nothing here compares them with
        /// each other, so a row may carry any combination of values and nulls.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Patient_Primary_Policy_Date", DbType="SmallDateTime")]
        public System.Nullable<System.DateTime> SDT_Patient_Primary_Policy_Date
        {
            get
            {
                return this._SDT_Patient_Primary_Policy_Date;
            }
            set
            {
                if ((this._SDT_Patient_Primary_Policy_Date != value))
                {
					this._SDT_Patient_Primary_Policy_Date = value;
                }
            }
        }
        /// <summary>
        /// Null means the column had no value. Lifted &lt; and &gt; against a null start date yield
        /// false, so a null start never counts as before or after another date.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Patient_Primary_Start_Date", DbType="SmallDateTime")]
        public System.Nullable<System.DateTime> SDT_Patient_Primary_Start_Date
        {
            get
            {
                return this._SDT_Patient_Primary_Start_Date;
            }
            set
            {
                if ((this._SDT_Patient_Primary_Start_Date != value))
                {
					this._SDT_Patient_Primary_Start_Date = value;
                }
            }
        }
        /// <summary>
        /// A null end date makes a lifted test such as SDT_Patient_Primary_End_Date &gt;=
        /// DateTime.Today evaluate to false, not true.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Patient_Primary_End_Date", DbType="SmallDateTime")]
        public System.Nullable<System.DateTime> SDT_Patient_Primary_End_Date
        {
            get
            {
                return this._SDT_Patient_Primary_End_Date;
            }
            set
            {
                if ((this._SDT_Patient_Primary_End_Date != value))
                {
					this._SDT_Patient_Primary_End_Date = value;
                }
            }
        }
        /// <summary>
        /// VarChar(50) like the primary insurance name. Each secondary member may be null
        /// regardless of the primary ones.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Secondary_Insurance_Name", DbType="VarChar(50)")]
        public string VC_Patient_Secondary_Insurance_Name
        {
            get
            {
                return this._VC_Patient_Secondary_Insurance_Name;
            }
            set
            {
                if ((this._VC_Patient_Secondary_Insurance_Name != value))
                {
					this._VC_Patient_Secondary_Insurance_Name = value;
                }
            }
        }
        /// <summary>
        /// A VarChar(75) holder name, matching the primary.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Secondary_Policy_Holder_Name", DbType="VarChar(75)")]
        public string VC_Patient_Secondary_Policy_Holder_Name
        {
            get
            {
                return this._VC_Patient_Secondary_Policy_Holder_Name;
            }
            set
            {
                if ((this._VC_Patient_Secondary_Policy_Holder_Name != value))
                {
					this._VC_Patient_Secondary_Policy_Holder_Name = value;
                }
            }
        }
        /// <summary>
        /// VarChar(30), matching the primary holder relationship.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Secondary_Policy_Holder_Relationship", DbType="VarChar(30)")]
        public string VC_Patient_Secondary_Policy_Holder_Relationship
        {
            get
            {
                return this._VC_Patient_Secondary_Policy_Holder_Relationship;
            }
            set
            {
                if ((this._VC_Patient_Secondary_Policy_Holder_Relationship != value))
                {
					this._VC_Patient_Secondary_Policy_Holder_Relationship = value;
                }
            }
        }
        /// <summary>
        /// VarChar(15) text like the primary policy number, so leading zeros are kept.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Secondary_Policy_No", DbType="VarChar(15)")]
        public string VC_Patient_Secondary_Policy_No
        {
            get
            {
                return this._VC_Patient_Secondary_Policy_No;
            }
            set
            {
                if ((this._VC_Patient_Secondary_Policy_No != value))
                {
					this._VC_Patient_Secondary_Policy_No = value;
                }
            }
        }
        /// <summary>
        /// The same 15-character width as the primary group number.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Secondary_Group_No", DbType="VarChar(15)")]
        public string VC_Patient_Secondary_Group_No
        {
            get
            {
                return this._VC_Patient_Secondary_Group_No;
            }
            set
            {
                if ((this._VC_Patient_Secondary_Group_No != value))
                {
					this._VC_Patient_Secondary_Group_No = value;
                }
            }
        }
        /// <summary>
        /// A nullable SmallDateTime, the first of three secondary dates that mirror the primary
        /// ones.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Patient_Secondary_Policy_Date", DbType="SmallDateTime")]
        public System.Nullable<System.DateTime> SDT_Patient_Secondary_Policy_Date
        {
            get
            {
                return this._SDT_Patient_Secondary_Policy_Date;
            }
            set
            {
                if ((this._SDT_Patient_Secondary_Policy_Date != value))
                {
					this._SDT_Patient_Secondary_Policy_Date = value;
                }
            }
        }
        /// <summary>
        /// Setting this from null to null skips the write, since lifted != treats two nulls as
        /// equal; changing it from null to a date always writes.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Patient_Secondary_Start_Date", DbType="SmallDateTime")]
        public System.Nullable<System.DateTime> SDT_Patient_Secondary_Start_Date
        {
            get
            {
                return this._SDT_Patient_Secondary_Start_Date;
            }
            set
            {
                if ((this._SDT_Patient_Secondary_Start_Date != value))
                {
					this._SDT_Patient_Secondary_Start_Date = value;
                }
            }
        }
        /// <summary>
        /// The last secondary date. Like every SmallDateTime column here, its column type holds
        /// whole minutes.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Patient_Secondary_End_Date", DbType="SmallDateTime")]
        public System.Nullable<System.DateTime> SDT_Patient_Secondary_End_Date
        {
            get
            {
                return this._SDT_Patient_Secondary_End_Date;
            }
            set
            {
                if ((this._SDT_Patient_Secondary_End_Date != value))
                {
					this._SDT_Patient_Secondary_End_Date = value;
                }
            }
        }
        /// <summary>
        /// The four physician and referral columns are each VarChar(75) free text, not numeric
        /// keys.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Primary_Care_Physician", DbType="VarChar(75)")]
        public string VC_Patient_Primary_Care_Physician
        {
            get
            {
                return this._VC_Patient_Primary_Care_Physician;
            }
            set
            {
                if ((this._VC_Patient_Primary_Care_Physician != value))
                {
					this._VC_Patient_Primary_Care_Physician = value;
                }
            }
        }
        /// <summary>
        /// The same 75-character width, held as text.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Referral_Source", DbType="VarChar(75)")]
        public string VC_Patient_Referral_Source
        {
            get
            {
                return this._VC_Patient_Referral_Source;
            }
            set
            {
                if ((this._VC_Patient_Referral_Source != value))
                {
					this._VC_Patient_Referral_Source = value;
                }
            }
        }
        /// <summary>
        /// The same width and handling as the other physician columns.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Referring_Physician", DbType="VarChar(75)")]
        public string VC_Patient_Referring_Physician
        {
            get
            {
                return this._VC_Patient_Referring_Physician;
            }
            set
            {
                if ((this._VC_Patient_Referring_Physician != value))
                {
					this._VC_Patient_Referring_Physician = value;
                }
            }
        }
        /// <summary>
        /// The last of the four 75-character text columns.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Supervising_Physician", DbType="VarChar(75)")]
        public string VC_Patient_Supervising_Physician
        {
            get
            {
                return this._VC_Patient_Supervising_Physician;
            }
            set
            {
                if ((this._VC_Patient_Supervising_Physician != value))
                {
					this._VC_Patient_Supervising_Physician = value;
                }
            }
        }
        /// <summary>
        /// A nullable bool over a Bit column: null, false and true are three distinct states here.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Patient_Signature_online", DbType="Bit")]
        public System.Nullable<bool> B_Patient_Signature_online
        {
            get
            {
                return this._B_Patient_Signature_online;
            }
            set
            {
                if ((this._B_Patient_Signature_online != value))
                {
					this._B_Patient_Signature_online = value;
                }
            }
        }
        /// <summary>
        /// A nullable date kept separately from the Bit flag above. Nothing links them, so a date
        /// may be present while the flag is false or null.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Patient_Signature_Date", DbType="SmallDateTime")]
        public System.Nullable<System.DateTime> SDT_Patient_Signature_Date
        {
            get
            {
                return this._SDT_Patient_Signature_Date;
            }
            set
            {
                if ((this._SDT_Patient_Signature_Date != value))
                {
					this._SDT_Patient_Signature_Date = value;
                }
            }
        }
        /// <summary>
        /// A VarChar(30) text column. This class only carries it and never sets it itself.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Created_By_IDF", DbType="VarChar(30)")]
        public string VC_Patient_Created_By_IDF
        {
            get
            {
                return this._VC_Patient_Created_By_IDF;
            }
            set
            {
                if ((this._VC_Patient_Created_By_IDF != value))
                {
					this._VC_Patient_Created_By_IDF = value;
                }
            }
        }
        /// <summary>
        /// A nullable SmallDateTime. This class never stamps it, so a new object leaves it null
        /// until it is assigned.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Patient_Created_On", DbType="SmallDateTime")]
        public System.Nullable<System.DateTime> SDT_Patient_Created_On
        {
            get
            {
                return this._SDT_Patient_Created_On;
            }
            set
            {
                if ((this._SDT_Patient_Created_On != value))
                {
					this._SDT_Patient_Created_On = value;
                }
            }
        }
        /// <summary>
        /// The same 30-character width as the created-by column.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Modified_By_IDF", DbType="VarChar(30)")]
        public string VC_Patient_Modified_By_IDF
        {
            get
            {
                return this._VC_Patient_Modified_By_IDF;
            }
            set
            {
                if ((this._VC_Patient_Modified_By_IDF != value))
                {
					this._VC_Patient_Modified_By_IDF = value;
                }
            }
        }
        /// <summary>
        /// Not updated when other properties change, because each setter writes only its own field.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Patient_Modified_On", DbType="SmallDateTime")]
        public System.Nullable<System.DateTime> SDT_Patient_Modified_On
        {
            get
            {
                return this._SDT_Patient_Modified_On;
            }
            set
            {
                if ((this._SDT_Patient_Modified_On != value))
                {
					this._SDT_Patient_Modified_On = value;
                }
            }
        }
        /// <summary>
        /// A nullable SmallDateTime that holds null when the column had no value.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Patient_Last_Visited_On", DbType="SmallDateTime")]
        public System.Nullable<System.DateTime> SDT_Patient_Last_Visited_On
        {
            get
            {
                return this._SDT_Patient_Last_Visited_On;
            }
            set
            {
                if ((this._SDT_Patient_Last_Visited_On != value))
                {
					this._SDT_Patient_Last_Visited_On = value;
                }
            }
        }
        /// <summary>
        /// The last column. Its nullable bool goes through lifted != in the setter, so changing
        /// null to false writes, while false to false does not.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Patient_Is_Deleted", DbType="Bit")]
        public System.Nullable<bool> B_Patient_Is_Deleted
        {
            get
            {
                return this._B_Patient_Is_Deleted;
            }
            set
            {
                if ((this._B_Patient_Is_Deleted != value))
                {
					this._B_Patient_Is_Deleted = value;
                }
            }
        }
    }
}
