/*
 * Holds one result row that combines user and company columns. It carries login, password, first,
 * last and full names, email, level and address strings for the user, plus a decimal company
 * number and the company's name and location strings. LINQ to SQL fills each private field
 * straight from the column its Storage names, so the setters matter only when other code changes a
 * value. Seven columns are declared NOT NULL, and the other nine may come back null. Full_Name is
 * read as its own column rather than built from the two name properties.
 */
namespace ERAReader.DAL.DataAccess {
    
    
    public partial class prc_S_Forgot_PasswordResult {
        
        private string _VC_User_Login_ID;
        
        private string _VC_User_Password;
        
        private string _VC_User_First_Name;
        
        private string _VC_User_Last_Name;
        
        private string _Full_Name;
        
        private string _VC_User_Email_Id;
        
        private string _VC_User_Level;
        
        private string _VC_User_IP_Address;
        
        private decimal _N_Company_Random_ID;
        
        private string _VC_Company_Name;
        
        private string _VC_Company_Address1;
        
        private string _VC_Company_Address2;
        
        private string _VC_Company_City;
        
        private string _VC_Company_Country;
        
        private string _VC_Company_State;
        
        private string _VC_Company_Zip_Code;
        
        public prc_S_Forgot_PasswordResult() {
        }
        
        /// <summary>
        /// This is the same 20-character NOT NULL login column as in the user result row.
        /// CanBeNull=false records that for LINQ to SQL without stopping C# code from assigning
        /// null.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Login_ID", DbType="VarChar(20) NOT NULL", CanBeNull=false)]
        public string VC_User_Login_ID {
            get {
                return this._VC_User_Login_ID;
            }
            set {
                if ((this._VC_User_Login_ID != value)) {
                    this._VC_User_Login_ID = value;
                }
            }
        }
        
        /// <summary>
        /// Holds up to 100 characters. This class stores whatever text the column returns and
        /// applies no transformation.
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
        /// Full_Name holds at most 71 characters, wider than either 35-character name column.
        /// Changing the first or last name here does not update it, so the three values can
        /// disagree after edits.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Full_Name", DbType="VarChar(71) NOT NULL", CanBeNull=false)]
        public string Full_Name {
            get {
                return this._Full_Name;
            }
            set {
                if ((this._Full_Name != value)) {
                    this._Full_Name = value;
                }
            }
        }
        
        /// <summary>
        /// The email, level and address columns use the same widths as in the user result row: 75,
        /// 10 and 15 characters, all nullable.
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
        /// Decimal(18,0) NOT NULL maps to a plain decimal, so every row must carry a company
        /// number, and it holds whole numbers only.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Company_Random_ID", DbType="Decimal(18,0) NOT NULL")]
        public decimal N_Company_Random_ID {
            get {
                return this._N_Company_Random_ID;
            }
            set {
                if ((this._N_Company_Random_ID != value)) {
                    this._N_Company_Random_ID = value;
                }
            }
        }
        
        /// <summary>
        /// The company name is the only required company text, and all the location columns below
        /// may be null.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Company_Name", DbType="VarChar(50) NOT NULL", CanBeNull=false)]
        public string VC_Company_Name {
            get {
                return this._VC_Company_Name;
            }
            set {
                if ((this._VC_Company_Name != value)) {
                    this._VC_Company_Name = value;
                }
            }
        }
        
        /// <summary>
        /// Both address lines, the city, the country and the state each allow 50 characters.
        /// Nothing here checks them against each other.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Company_Address1", DbType="VarChar(50)")]
        public string VC_Company_Address1 {
            get {
                return this._VC_Company_Address1;
            }
            set {
                if ((this._VC_Company_Address1 != value)) {
                    this._VC_Company_Address1 = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Company_Address2", DbType="VarChar(50)")]
        public string VC_Company_Address2 {
            get {
                return this._VC_Company_Address2;
            }
            set {
                if ((this._VC_Company_Address2 != value)) {
                    this._VC_Company_Address2 = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Company_City", DbType="VarChar(50)")]
        public string VC_Company_City {
            get {
                return this._VC_Company_City;
            }
            set {
                if ((this._VC_Company_City != value)) {
                    this._VC_Company_City = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Company_Country", DbType="VarChar(50)")]
        public string VC_Company_Country {
            get {
                return this._VC_Company_Country;
            }
            set {
                if ((this._VC_Company_Country != value)) {
                    this._VC_Company_Country = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Company_State", DbType="VarChar(50)")]
        public string VC_Company_State {
            get {
                return this._VC_Company_State;
            }
            set {
                if ((this._VC_Company_State != value)) {
                    this._VC_Company_State = value;
                }
            }
        }
        
        /// <summary>
        /// The zip column allows 15 characters and is kept as text, so leading zeros and separators
        /// stay exactly as returned.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Company_Zip_Code", DbType="VarChar(15)")]
        public string VC_Company_Zip_Code {
            get {
                return this._VC_Company_Zip_Code;
            }
            set {
                if ((this._VC_Company_Zip_Code != value)) {
                    this._VC_Company_Zip_Code = value;
                }
            }
        }
    }
}
