/*
 * Holds one user result row from LINQ to SQL. It carries login and password text, a decimal
 * company key, name and contact strings, a level string, an address string, two nullable
 * authentication dates and three nullable flags. Each property maps to one column through its
 * Storage field, which LINQ to SQL fills directly when it builds the row, bypassing the setters.
 * The class enforces no relation between fields. Its setters skip assignment only when the new
 * value equals the current one.
 */
namespace ERAReader.DAL.DataAccess {
    
    
    public partial class prc_I_U_S_D_tbl_UserResult {
        
        private string _VC_User_Login_ID;
        
        private string _VC_User_Password;
        
        private decimal _N_Company_IDF;
        
        private string _VC_User_First_Name;
        
        private string _VC_User_Last_Name;
        
        private string _VC_User_Email_Id;
        
        private string _VC_User_Phone_Num;
        
        private string _VC_User_Cell_Num;
        
        private string _VC_User_Fax_Num;
        
        private string _VC_User_Level;
        
        private string _VC_User_IP_Address;
        
        private System.Nullable<System.DateTime> _SDT_Authentication_Request_date;
        
        private System.Nullable<bool> _B_Is_Authentication_File_Downloaded;
        
        private System.Nullable<System.DateTime> _SDT_Authentication_Approval_Date;
        
        private System.Nullable<bool> _B_User_Is_Active;
        
        private System.Nullable<bool> _B_User_Is_Deleted;
        
        public prc_I_U_S_D_tbl_UserResult() {
        }
        
        /// <summary>
        /// CanBeNull=false records for LINQ to SQL that the column is NOT NULL, but C# code can
        /// still set the string to null. The column holds at most 20 characters.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Login_ID", DbType="VarChar(20) NOT NULL", CanBeNull=false)]
        public string VC_User_Login_ID {
            get {
                return this._VC_User_Login_ID;
            }
            set {
                // String != compares contents, so a different string object with the same
                // characters is not stored again.
                if ((this._VC_User_Login_ID != value)) {
                    this._VC_User_Login_ID = value;
                }
            }
        }
        
        /// <summary>
        /// Holds up to 100 characters and is NOT NULL. This class passes the value through
        /// unchanged.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Password", DbType="VarChar(100) NOT NULL", CanBeNull=false)]
        public string VC_User_Password {
            get {
                return this._VC_User_Password;
            }
            set {
                if ((this._VC_User_Password != value)) {
                    this._VC_User_Password = value;
                }
            }
        }
        
        /// <summary>
        /// Decimal(18,0) holds whole numbers of up to 18 digits. Because the property is a plain
        /// decimal, a NULL in this column has no place to go, so every row must supply one.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Company_IDF", DbType="Decimal(18,0) NOT NULL")]
        public decimal N_Company_IDF {
            get {
                return this._N_Company_IDF;
            }
            set {
                if ((this._N_Company_IDF != value)) {
                    this._N_Company_IDF = value;
                }
            }
        }
        
        /// <summary>
        /// Both name columns are limited to 35 characters and are NOT NULL.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_First_Name", DbType="VarChar(35) NOT NULL", CanBeNull=false)]
        public string VC_User_First_Name {
            get {
                return this._VC_User_First_Name;
            }
            set {
                if ((this._VC_User_First_Name != value)) {
                    this._VC_User_First_Name = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Last_Name", DbType="VarChar(35) NOT NULL", CanBeNull=false)]
        public string VC_User_Last_Name {
            get {
                return this._VC_User_Last_Name;
            }
            set {
                if ((this._VC_User_Last_Name != value)) {
                    this._VC_User_Last_Name = value;
                }
            }
        }
        
        /// <summary>
        /// The optional contact columns map to plain strings, where null stands for a NULL column
        /// value. Email allows 75 characters, and phone, cell and fax allow 35 each.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Email_Id", DbType="VarChar(75)")]
        public string VC_User_Email_Id {
            get {
                return this._VC_User_Email_Id;
            }
            set {
                if ((this._VC_User_Email_Id != value)) {
                    this._VC_User_Email_Id = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Phone_Num", DbType="VarChar(35)")]
        public string VC_User_Phone_Num {
            get {
                return this._VC_User_Phone_Num;
            }
            set {
                if ((this._VC_User_Phone_Num != value)) {
                    this._VC_User_Phone_Num = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Cell_Num", DbType="VarChar(35)")]
        public string VC_User_Cell_Num {
            get {
                return this._VC_User_Cell_Num;
            }
            set {
                if ((this._VC_User_Cell_Num != value)) {
                    this._VC_User_Cell_Num = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Fax_Num", DbType="VarChar(35)")]
        public string VC_User_Fax_Num {
            get {
                return this._VC_User_Fax_Num;
            }
            set {
                if ((this._VC_User_Fax_Num != value)) {
                    this._VC_User_Fax_Num = value;
                }
            }
        }
        
        /// <summary>
        /// Holds at most 10 characters. The class places no limit on which values appear.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Level", DbType="VarChar(10)")]
        public string VC_User_Level {
            get {
                return this._VC_User_Level;
            }
            set {
                if ((this._VC_User_Level != value)) {
                    this._VC_User_Level = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_IP_Address", DbType="VarChar(15)")]
        public string VC_User_IP_Address {
            get {
                return this._VC_User_IP_Address;
            }
            set {
                if ((this._VC_User_IP_Address != value)) {
                    this._VC_User_IP_Address = value;
                }
            }
        }
        
        /// <summary>
        /// DateTime columns map to Nullable&lt;DateTime&gt;, so a missing request or approval date
        /// arrives as null rather than as DateTime.MinValue.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Authentication_Request_date", DbType="DateTime")]
        public System.Nullable<System.DateTime> SDT_Authentication_Request_date {
            get {
                return this._SDT_Authentication_Request_date;
            }
            set {
                if ((this._SDT_Authentication_Request_date != value)) {
                    this._SDT_Authentication_Request_date = value;
                }
            }
        }
        
        /// <summary>
        /// This flag and the two flags below are Bit columns without NOT NULL, so each has three
        /// states: true, false and null.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Authentication_File_Downloaded", DbType="Bit")]
        public System.Nullable<bool> B_Is_Authentication_File_Downloaded {
            get {
                return this._B_Is_Authentication_File_Downloaded;
            }
            set {
                if ((this._B_Is_Authentication_File_Downloaded != value)) {
                    this._B_Is_Authentication_File_Downloaded = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Authentication_Approval_Date", DbType="DateTime")]
        public System.Nullable<System.DateTime> SDT_Authentication_Approval_Date {
            get {
                return this._SDT_Authentication_Approval_Date;
            }
            set {
                if ((this._SDT_Authentication_Approval_Date != value)) {
                    this._SDT_Authentication_Approval_Date = value;
                }
            }
        }
        
        /// <summary>
        /// Active and deleted are separate columns, and nothing here keeps them consistent. A row
        /// can report both as true or both as null.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_User_Is_Active", DbType="Bit")]
        public System.Nullable<bool> B_User_Is_Active {
            get {
                return this._B_User_Is_Active;
            }
            set {
                if ((this._B_User_Is_Active != value)) {
                    this._B_User_Is_Active = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_User_Is_Deleted", DbType="Bit")]
        public System.Nullable<bool> B_User_Is_Deleted {
            get {
                return this._B_User_Is_Deleted;
            }
            set {
                if ((this._B_User_Is_Deleted != value)) {
                    this._B_User_Is_Deleted = value;
                }
            }
        }
    }
}
