/*
 * Holds one result row describing a user's machine: a login reference plus computer name, domain
 * and user name strings. LINQ to SQL fills each one from the column its Storage field names. Every
 * column here allows NULL, so any property can be null after a query. The setters store a value
 * only when it differs by string content from the current one.
 */
namespace ERAReader.DAL.DataAccess {
    
    
    public partial class prc_I_U_S_D_tbl_User_System_InfoResult {
        
        private string _VC_User_Login_IDF;
        
        private string _VC_User_ComputerName;
        
        private string _VC_User_UserDomain;
        
        private string _VC_User_UserName;
        
        public prc_I_U_S_D_tbl_User_System_InfoResult() {
        }
        
        /// <summary>
        /// Holds at most 20 characters, the same width as the login ID columns in the user result
        /// rows, yet this column is nullable.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Login_IDF", DbType="VarChar(20)")]
        public string VC_User_Login_IDF {
            get {
                return this._VC_User_Login_IDF;
            }
            set {
                if ((this._VC_User_Login_IDF != value)) {
                    this._VC_User_Login_IDF = value;
                }
            }
        }
        
        /// <summary>
        /// This column and the two below each allow up to 200 characters.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_ComputerName", DbType="VarChar(200)")]
        public string VC_User_ComputerName {
            get {
                return this._VC_User_ComputerName;
            }
            set {
                if ((this._VC_User_ComputerName != value)) {
                    this._VC_User_ComputerName = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_UserDomain", DbType="VarChar(200)")]
        public string VC_User_UserDomain {
            get {
                return this._VC_User_UserDomain;
            }
            set {
                if ((this._VC_User_UserDomain != value)) {
                    this._VC_User_UserDomain = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_UserName", DbType="VarChar(200)")]
        public string VC_User_UserName {
            get {
                return this._VC_User_UserName;
            }
            set {
                if ((this._VC_User_UserName != value)) {
                    this._VC_User_UserName = value;
                }
            }
        }
    }
}
