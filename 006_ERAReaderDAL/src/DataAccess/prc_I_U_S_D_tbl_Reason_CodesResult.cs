/*
 * Holds one reason-code result row: a required decimal ID, a short code, a description and a
 * nullable deleted flag, each mapped by LINQ to SQL from the column its Storage field names.
 * Values are written into the private fields directly when a row is built. The setters store a
 * value only when it differs from the current one.
 */
namespace ERAReader.DAL.DataAccess {
    
    
    public partial class prc_I_U_S_D_tbl_Reason_CodesResult {
        
        private decimal _N_Reason_ID;
        
        private string _VC_Reason_Code;
        
        private string _VC_Reason_Description;
        
        private System.Nullable<bool> _B_Reason_Deleted;
        
        public prc_I_U_S_D_tbl_Reason_CodesResult() {
        }
        
        /// <summary>
        /// Decimal(18,0) carries no fraction digits, so the ID is always a whole number. As a
        /// non-nullable decimal it cannot hold NULL, so every row must supply this column.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Reason_ID", DbType="Decimal(18,0) NOT NULL")]
        public decimal N_Reason_ID {
            get {
                return this._N_Reason_ID;
            }
            set {
                if ((this._N_Reason_ID != value)) {
                    this._N_Reason_ID = value;
                }
            }
        }
        
        /// <summary>
        /// Holds up to 10 characters, and the string may be null because the column allows NULL.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Reason_Code", DbType="VarChar(10)")]
        public string VC_Reason_Code {
            get {
                return this._VC_Reason_Code;
            }
            set {
                if ((this._VC_Reason_Code != value)) {
                    this._VC_Reason_Code = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Reason_Description", DbType="VarChar(100)")]
        public string VC_Reason_Description {
            get {
                return this._VC_Reason_Description;
            }
            set {
                if ((this._VC_Reason_Description != value)) {
                    this._VC_Reason_Description = value;
                }
            }
        }
        
        /// <summary>
        /// Null here means the column came back NULL, which is distinct from false.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Reason_Deleted", DbType="Bit")]
        public System.Nullable<bool> B_Reason_Deleted {
            get {
                return this._B_Reason_Deleted;
            }
            set {
                if ((this._B_Reason_Deleted != value)) {
                    this._B_Reason_Deleted = value;
                }
            }
        }
    }
}
