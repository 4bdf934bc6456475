/*
 * Holds one result row of three nullable strings: TOCKEN_VALUE, a service code and a service type.
 * Each is mapped by LINQ to SQL to the column its Storage field names and stored without change.
 * Assigning a value equal by content to the current one is skipped.
 */
namespace ERAReader.DAL.DataAccess {
    
    
    public partial class prc_Insurance_Service_NameResult {
        
        private string _TOCKEN_VALUE;
        
        private string _VC_Service_Code;
        
        private string _VC_Service_Type;
        
        public prc_Insurance_Service_NameResult() {
        }
        
        /// <summary>
        /// No Name is given in the attribute, so LINQ to SQL matches the column by the property
        /// name. TOCKEN_VALUE must keep this exact spelling to stay mapped, and it holds up to 128
        /// characters.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_TOCKEN_VALUE", DbType="VarChar(128)")]
        public string TOCKEN_VALUE {
            get {
                return this._TOCKEN_VALUE;
            }
            set {
                if ((this._TOCKEN_VALUE != value)) {
                    this._TOCKEN_VALUE = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Service_Code", DbType="VarChar(50)")]
        public string VC_Service_Code {
            get {
                return this._VC_Service_Code;
            }
            set {
                if ((this._VC_Service_Code != value)) {
                    this._VC_Service_Code = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Service_Type", DbType="VarChar(100)")]
        public string VC_Service_Type {
            get {
                return this._VC_Service_Type;
            }
            set {
                if ((this._VC_Service_Type != value)) {
                    this._VC_Service_Type = value;
                }
            }
        }
    }
}
