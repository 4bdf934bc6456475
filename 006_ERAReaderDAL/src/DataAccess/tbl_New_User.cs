/*
 * Maps rows of dbo.tbl_New_User for LINQ to SQL, one property per column. Each ColumnAttribute's
 * Storage names the private field that LINQ to SQL fills when it reads a row and reads when it
 * saves one, so those paths bypass the setters. A row carries a database-numbered N_Req_Num, a
 * nullable SmallDateTime, a nullable Bit and string columns from 20 to 200 characters wide. The
 * class has no behavior beyond storing these values.
 */
using System;
using System.Data.Linq;
using System.Data.Linq.Mapping;

namespace ERAReader.DAL.DataAccess
{
    #region Table class

    [global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_New_User")]
    public class tbl_New_User
    {
		private decimal _N_Req_Num;
		
		private System.Nullable<System.DateTime> _SDT_Req_Date;
		
		private string _VC_User_Login_ID;
		
		private string _VC_Last_Name;
		
		private string _VC_First_Name;
		
		private string _VC_Middle_Name;
		
		private string _VC_Forgot_Question;
		
		private string _VC_Forgot_Answer;
		
		private string _VC_Work_Group;
		
		private string _VC_Work_Group_Code;
		
		private string _VC_Designation;
		
		private string _VC_Phone;
		
		private string _VC_Fax;
		
		private string _VC_Email;
		
		private string _VC_Remarks;

        private System.Nullable<bool> _B_Is_Admin;

        /// <summary>
        /// The constructor sets nothing, so every string starts as null, both nullable fields start
        /// as null, and N_Req_Num stays 0 until an insert fills it.
        /// </summary>
        public tbl_New_User()
        {
        }

        /// <summary>
        /// IsDbGenerated keeps LINQ to SQL from sending this identity column on insert, and
        /// AutoSync.Always reloads it after insert and update, so the caller reads the new number
        /// from this property after submitting. Decimal(18,0) holds whole numbers of up to 18
        /// digits.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Req_Num", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
        public decimal N_Req_Num
        {
            get
            {
                return this._N_Req_Num;
            }
            set
            {
                // The comparison turns a repeated assignment of the same value into a no-op; every
                // setter in this class follows the same pattern.
                if ((this._N_Req_Num != value))
                {
                    this._N_Req_Num = value;
                }
            }
        }

        /// <summary>
        /// SmallDateTime keeps only whole minutes, so SQL Server rounds away the seconds of an
        /// assigned DateTime when it stores the row, and a later read returns the rounded value.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Req_Date", DbType="SmallDateTime")]
        public System.Nullable<System.DateTime> SDT_Req_Date
        {
            get
            {
                return this._SDT_Req_Date;
            }
            set
            {
                // This is a lifted comparison on Nullable<DateTime>: null against any date counts
                // as different, so switching between null and a date always assigns.
                if ((this._SDT_Req_Date != value))
                {
                    this._SDT_Req_Date = value;
                }
            }
        }

        /// <summary>
        /// The VarChar(50) width is not checked here. With default settings SQL Server rejects a
        /// longer string when the row is submitted, not when the property is set. The same holds
        /// for every string column in this class, each with the width given in its DbType.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Login_ID", DbType="VarChar(50)")]
        public string VC_User_Login_ID
        {
            get
            {
                return this._VC_User_Login_ID;
            }
            set
            {
                // String != compares content ordinally, so null and an empty string count as
                // different values, and each is stored exactly as given.
                if ((this._VC_User_Login_ID != value))
                {
                    this._VC_User_Login_ID = value;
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

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Middle_Name", DbType="VarChar(50)")]
        public string VC_Middle_Name
        {
            get
            {
                return this._VC_Middle_Name;
            }
            set
            {
                if ((this._VC_Middle_Name != value))
                {
                    this._VC_Middle_Name = value;
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Forgot_Question", DbType="VarChar(200)")]
        public string VC_Forgot_Question
        {
            get
            {
                return this._VC_Forgot_Question;
            }
            set
            {
                if ((this._VC_Forgot_Question != value))
                {
                    this._VC_Forgot_Question = value;
                }
            }
        }

        /// <summary>
        /// The answer has the same VarChar(200) width as the question and is written as assigned,
        /// with no transformation in this class.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Forgot_Answer", DbType="VarChar(200)")]
        public string VC_Forgot_Answer
        {
            get
            {
                return this._VC_Forgot_Answer;
            }
            set
            {
                if ((this._VC_Forgot_Answer != value))
                {
                    this._VC_Forgot_Answer = value;
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Work_Group", DbType="VarChar(50)")]
        public string VC_Work_Group
        {
            get
            {
                return this._VC_Work_Group;
            }
            set
            {
                if ((this._VC_Work_Group != value))
                {
                    this._VC_Work_Group = value;
                }
            }
        }

        /// <summary>
        /// The code column is VarChar(100), twice the width of VC_Work_Group, so the two need not
        /// hold values of the same length.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Work_Group_Code", DbType="VarChar(100)")]
        public string VC_Work_Group_Code
        {
            get
            {
                return this._VC_Work_Group_Code;
            }
            set
            {
                if ((this._VC_Work_Group_Code != value))
                {
                    this._VC_Work_Group_Code = value;
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Designation", DbType="VarChar(100)")]
        public string VC_Designation
        {
            get
            {
                return this._VC_Designation;
            }
            set
            {
                if ((this._VC_Designation != value))
                {
                    this._VC_Designation = value;
                }
            }
        }

        /// <summary>
        /// Phone and fax are plain VarChar(20) text, and no format is enforced here.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Phone", DbType="VarChar(20)")]
        public string VC_Phone
        {
            get
            {
                return this._VC_Phone;
            }
            set
            {
                if ((this._VC_Phone != value))
                {
                    this._VC_Phone = value;
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Fax", DbType="VarChar(20)")]
        public string VC_Fax
        {
            get
            {
                return this._VC_Fax;
            }
            set
            {
                if ((this._VC_Fax != value))
                {
                    this._VC_Fax = value;
                }
            }
        }

        /// <summary>
        /// No address format is checked; only the VarChar(100) width limits the value once the row
        /// is submitted.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Email", DbType="VarChar(100)")]
        public string VC_Email
        {
            get
            {
                return this._VC_Email;
            }
            set
            {
                if ((this._VC_Email != value))
                {
                    this._VC_Email = value;
                }
            }
        }

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Remarks", DbType="VarChar(200)")]
        public string VC_Remarks
        {
            get
            {
                return this._VC_Remarks;
            }
            set
            {
                if ((this._VC_Remarks != value))
                {
                    this._VC_Remarks = value;
                }
            }
        }

        /// <summary>
        /// Like the date column, this Bit column allows NULL, so a stored NULL loads as a null
        /// bool? rather than false.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Admin", DbType="Bit")]
        public System.Nullable<bool> B_Is_Admin
        {
            get
            {
                return this._B_Is_Admin;
            }
            set
            {
                if ((this._B_Is_Admin != value))
                {
                    this._B_Is_Admin = value;
                }
            }
        }
    }

    #endregion
    
}
