/*
 * Holds one result row of three text columns, Time_INT, Time_IN and Time_OUT. Each holds up to 50
 * characters, may be null, and is filled by LINQ to SQL into the private field named by Storage.
 * The values stay strings, and no parsing into times happens here.
 */
namespace ERAReader.DAL.DataAccess {
    
    
    public partial class prc_S_Doc_Appointment_ScheduleResult {
        
        private string _Time_INT;
        
        private string _Time_IN;
        
        private string _Time_OUT;
        
        public prc_S_Doc_Appointment_ScheduleResult() {
        }
        
        /// <summary>
        /// Time_INT and Time_IN differ by one letter and map to separate columns. No Name is given,
        /// so the result's column names must match these property names.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Time_INT", DbType="VarChar(50)")]
        public string Time_INT {
            get {
                return this._Time_INT;
            }
            set {
                if ((this._Time_INT != value)) {
                    this._Time_INT = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Time_IN", DbType="VarChar(50)")]
        public string Time_IN {
            get {
                return this._Time_IN;
            }
            set {
                if ((this._Time_IN != value)) {
                    this._Time_IN = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Time_OUT", DbType="VarChar(50)")]
        public string Time_OUT {
            get {
                return this._Time_OUT;
            }
            set {
                if ((this._Time_OUT != value)) {
                    this._Time_OUT = value;
                }
            }
        }
    }
}
