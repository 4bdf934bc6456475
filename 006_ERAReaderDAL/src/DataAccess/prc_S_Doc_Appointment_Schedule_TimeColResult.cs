/*
 * Holds one result row spread across twelve fixed text columns, Time_IN1 through Time_IN12. Each
 * column holds up to 50 characters and may be null. LINQ to SQL fills each private field from the
 * column whose name matches its property, since no attribute gives a separate Name. There is no
 * collection over the twelve, so code that walks them must name each property in turn. The values
 * remain strings, and no parsing or ordering is applied here.
 */
namespace ERAReader.DAL.DataAccess {
    
    
    public partial class prc_S_Doc_Appointment_Schedule_TimeColResult {
        
        /// <summary>
        /// The twelve fields below hold the raw column values, numbered in step with the properties
        /// that expose them.
        /// </summary>
        private string _Time_IN1;
        
        private string _Time_IN2;
        
        private string _Time_IN3;
        
        private string _Time_IN4;
        
        private string _Time_IN5;
        
        private string _Time_IN6;
        
        private string _Time_IN7;
        
        private string _Time_IN8;
        
        private string _Time_IN9;
        
        private string _Time_IN10;
        
        private string _Time_IN11;
        
        private string _Time_IN12;
        
        public prc_S_Doc_Appointment_Schedule_TimeColResult() {
        }
        
        /// <summary>
        /// Storage points LINQ to SQL at _Time_IN1, so building a row writes the field directly.
        /// This setter runs only when other code assigns a value.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Time_IN1", DbType="VarChar(50)")]
        public string Time_IN1 {
            get {
                return this._Time_IN1;
            }
            set {
                // String != compares content, so setting the same text again is a no-op. This
                // holds for every slot below.
                if ((this._Time_IN1 != value)) {
                    this._Time_IN1 = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Time_IN2", DbType="VarChar(50)")]
        public string Time_IN2 {
            get {
                return this._Time_IN2;
            }
            set {
                if ((this._Time_IN2 != value)) {
                    this._Time_IN2 = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Time_IN3", DbType="VarChar(50)")]
        public string Time_IN3 {
            get {
                return this._Time_IN3;
            }
            set {
                if ((this._Time_IN3 != value)) {
                    this._Time_IN3 = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Time_IN4", DbType="VarChar(50)")]
        public string Time_IN4 {
            get {
                return this._Time_IN4;
            }
            set {
                if ((this._Time_IN4 != value)) {
                    this._Time_IN4 = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Time_IN5", DbType="VarChar(50)")]
        public string Time_IN5 {
            get {
                return this._Time_IN5;
            }
            set {
                if ((this._Time_IN5 != value)) {
                    this._Time_IN5 = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Time_IN6", DbType="VarChar(50)")]
        public string Time_IN6 {
            get {
                return this._Time_IN6;
            }
            set {
                if ((this._Time_IN6 != value)) {
                    this._Time_IN6 = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Time_IN7", DbType="VarChar(50)")]
        public string Time_IN7 {
            get {
                return this._Time_IN7;
            }
            set {
                if ((this._Time_IN7 != value)) {
                    this._Time_IN7 = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Time_IN8", DbType="VarChar(50)")]
        public string Time_IN8 {
            get {
                return this._Time_IN8;
            }
            set {
                if ((this._Time_IN8 != value)) {
                    this._Time_IN8 = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Time_IN9", DbType="VarChar(50)")]
        public string Time_IN9 {
            get {
                return this._Time_IN9;
            }
            set {
                if ((this._Time_IN9 != value)) {
                    this._Time_IN9 = value;
                }
            }
        }
        
        /// <summary>
        /// The two-digit suffixes start here. Property and column names must still match character
        /// for character, for example Time_IN10 and not Time_IN010.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Time_IN10", DbType="VarChar(50)")]
        public string Time_IN10 {
            get {
                return this._Time_IN10;
            }
            set {
                if ((this._Time_IN10 != value)) {
                    this._Time_IN10 = value;
                }
            }
        }
        
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Time_IN11", DbType="VarChar(50)")]
        public string Time_IN11 {
            get {
                return this._Time_IN11;
            }
            set {
                if ((this._Time_IN11 != value)) {
                    this._Time_IN11 = value;
                }
            }
        }
        
        /// <summary>
        /// Time_IN12 is the last slot. A thirteenth column in the result has nowhere to go in this
        /// class unless a matching field and mapped property are added.
        /// </summary>
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Time_IN12", DbType="VarChar(50)")]
        public string Time_IN12 {
            get {
                return this._Time_IN12;
            }
            set {
                if ((this._Time_IN12 != value)) {
                    this._Time_IN12 = value;
                }
            }
        }
    }
}
