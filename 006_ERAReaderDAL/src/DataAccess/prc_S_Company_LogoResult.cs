/*
 * Holds one result row with a single Image column, which LINQ to SQL maps to a Binary that is null
 * when the column is NULL.
 */
namespace ERAReader.DAL.DataAccess {
    
    
    public partial class prc_S_Company_LogoResult {
        
        private System.Data.Linq.Binary _VC_Company_Logo;
        
        public prc_S_Company_LogoResult() {
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Company_Logo", DbType="Image")]
        public System.Data.Linq.Binary VC_Company_Logo {
            get {
                return this._VC_Company_Logo;
            }
            set {
                // Binary's != compares byte contents, so an identical image is not reassigned.
                if ((this._VC_Company_Logo != value)) {
                    this._VC_Company_Logo = value;
                }
            }
        }
    }
}
