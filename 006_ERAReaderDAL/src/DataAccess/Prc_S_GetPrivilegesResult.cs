/*
 * Carries one result row of four nullable flags, Create, Edit, Delete and View, which LINQ to SQL
 * fills from Bit columns through the ColumnAttribute mappings. When it builds a row, LINQ to SQL
 * writes each field named in Storage directly, so the property setters run only when other code
 * assigns a value. The class keeps no logic beyond storing the four flags.
 */
namespace ERAReader.DAL.DataAccess {
    
    
    public partial class Prc_S_GetPrivilegesResult {
        
        private System.Nullable<bool> _Create;
        
        private System.Nullable<bool> _Edit;
        
        private System.Nullable<bool> _Delete;
        
        private System.Nullable<bool> _View;
        
        public Prc_S_GetPrivilegesResult() {
        }
        
        /// <summary>
        /// The bracketed Name quotes the column because CREATE, DELETE and VIEW are reserved words
        /// in T-SQL. Edit has no Name, so its column is matched by the property name.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Create]", Storage="_Create", DbType="Bit")]
        public System.Nullable<bool> Create {
            get {
                return this._Create;
            }
            set {
                // Nullable comparison treats null and false as different, so changing null to
                // false does store the new value. An equal value is simply skipped.
                if ((this._Create != value)) {
                    this._Create = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Edit", DbType="Bit")]
        public System.Nullable<bool> Edit {
            get {
                return this._Edit;
            }
            set {
                if ((this._Edit != value)) {
                    this._Edit = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Delete]", Storage="_Delete", DbType="Bit")]
        public System.Nullable<bool> Delete {
            get {
                return this._Delete;
            }
            set {
                if ((this._Delete != value)) {
                    this._Delete = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Name="[View]", Storage="_View", DbType="Bit")]
        public System.Nullable<bool> View {
            get {
                return this._View;
            }
            set {
                if ((this._View != value)) {
                    this._View = value;
                }
            }
        }
    }
}
