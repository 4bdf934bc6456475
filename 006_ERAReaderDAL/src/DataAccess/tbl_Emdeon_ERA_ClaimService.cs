/*
 * Maps one row of the dbo.tbl_Emdeon_ERA_ClaimServices table to a LINQ to SQL entity, one property
 * per column. Every setter follows the same pattern: it ignores a value equal to the current one,
 * otherwise raises PropertyChanging, stores the new value in its backing field and then raises
 * PropertyChanged with the property name. A DataContext that tracks the entity relies on these
 * events to notice edits before SubmitChanges writes them back.
 */
namespace ERAReader.DAL.DataAccess
{
    using System;
    using System.ComponentModel;
    using System.Data.Linq;
    using System.Data.Linq.Mapping;

    /// <summary>
    /// The Table attribute binds the class to the database table, so a DataContext can fill
    /// instances from query results and turn changed instances into updates.
    /// </summary>
    [Table(Name = "dbo.tbl_Emdeon_ERA_ClaimServices")]
    public class tbl_Emdeon_ERA_ClaimService : INotifyPropertyChanging, INotifyPropertyChanged
    {
        /// <summary>
        /// One shared instance with an empty property name serves every PropertyChanging event, so
        /// no new object is allocated on each set; listeners of this event learn only that the
        /// entity is about to change, not which property.
        /// </summary>
        private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(string.Empty);
        private decimal _N_Service_Id;
        /// <summary>
        /// Nullable because the column's DbType has no NOT NULL, so a row may hold no value here.
        /// </summary>
        private decimal? _N_ERAClaim_IdF;
        private string _Procedure_Code;
        private decimal? _Units;
        private DateTime? _Service_Date_From;
        private DateTime? _Service_Date_To;
        private decimal? _Charge_Amount;
        private decimal? _Allowed_Amount;
        private string _Line_Item_Control_Number;
        private string _Modifiers;

        public event PropertyChangingEventHandler PropertyChanging;

        public event PropertyChangedEventHandler PropertyChanged;

        public tbl_Emdeon_ERA_ClaimService()
        {
        }

        /// <summary>
        /// The database assigns this identity key on insert, so a value set beforehand is not used.
        /// AutoSync.OnInsert copies the generated number back into _N_Service_Id after the insert
        /// succeeds.
        /// </summary>
        [Column(Storage = "_N_Service_Id", AutoSync = AutoSync.OnInsert, DbType = "Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey = true, IsDbGenerated = true)]
        public decimal N_Service_Id
        {
            get
            {
                return this._N_Service_Id;
            }
            set
            {
                // Nullable comparison is lifted: null to null counts as equal and raises nothing,
                // while null to 0 counts as a change. An unchanged value therefore never marks the
                // entity as modified.
                if (this._N_Service_Id != value)
                {
                    // Changing must be raised before the field is overwritten so a tracker can
                    // still read the old value; swapping these two lines would let it see only the
                    // new one.
                    this.SendPropertyChanging();
                    this._N_Service_Id = value;
                    this.SendPropertyChanged("N_Service_Id");
                }
            }
        }

        [Column(Storage = "_N_ERAClaim_IdF", DbType = "Decimal(18,0)")]
        public decimal? N_ERAClaim_IdF
        {
            get
            {
                return this._N_ERAClaim_IdF;
            }
            set
            {
                if (this._N_ERAClaim_IdF != value)
                {
                    this.SendPropertyChanging();
                    this._N_ERAClaim_IdF = value;
                    this.SendPropertyChanged("N_ERAClaim_IdF");
                }
            }
        }

        [Column(Storage = "_Procedure_Code", DbType = "VarChar(20)")]
        public string Procedure_Code
        {
            get
            {
                return this._Procedure_Code;
            }
            set
            {
                // String != compares the contents ordinally, so a change in case alone, such as
                // "abc" to "ABC", still raises both events.
                if (this._Procedure_Code != value)
                {
                    this.SendPropertyChanging();
                    this._Procedure_Code = value;
                    this.SendPropertyChanged("Procedure_Code");
                }
            }
        }

        /// <summary>
        /// The column allows no decimal places, though the property type can hold fractions.
        /// </summary>
        [Column(Storage = "_Units", DbType = "Decimal(18,0)")]
        public decimal? Units
        {
            get
            {
                return this._Units;
            }
            set
            {
                if (this._Units != value)
                {
                    this.SendPropertyChanging();
                    this._Units = value;
                    this.SendPropertyChanged("Units");
                }
            }
        }

        /// <summary>
        /// SmallDateTime in SQL Server stores to the minute, so seconds held in this property are
        /// not kept in the column.
        /// </summary>
        [Column(Storage = "_Service_Date_From", DbType = "SmallDateTime")]
        public DateTime? Service_Date_From
        {
            get
            {
                return this._Service_Date_From;
            }
            set
            {
                if (this._Service_Date_From != value)
                {
                    this.SendPropertyChanging();
                    this._Service_Date_From = value;
                    this.SendPropertyChanged("Service_Date_From");
                }
            }
        }

        [Column(Storage = "_Service_Date_To", DbType = "SmallDateTime")]
        public DateTime? Service_Date_To
        {
            get
            {
                return this._Service_Date_To;
            }
            set
            {
                if (this._Service_Date_To != value)
                {
                    this.SendPropertyChanging();
                    this._Service_Date_To = value;
                    this.SendPropertyChanged("Service_Date_To");
                }
            }
        }

        /// <summary>
        /// The column holds two decimal places, matching a money amount such as 125.50.
        /// </summary>
        [Column(Storage = "_Charge_Amount", DbType = "Decimal(18,2)")]
        public decimal? Charge_Amount
        {
            get
            {
                return this._Charge_Amount;
            }
            set
            {
                if (this._Charge_Amount != value)
                {
                    this.SendPropertyChanging();
                    this._Charge_Amount = value;
                    this.SendPropertyChanged("Charge_Amount");
                }
            }
        }

        [Column(Storage = "_Allowed_Amount", DbType = "Decimal(18,2)")]
        public decimal? Allowed_Amount
        {
            get
            {
                return this._Allowed_Amount;
            }
            set
            {
                if (this._Allowed_Amount != value)
                {
                    this.SendPropertyChanging();
                    this._Allowed_Amount = value;
                    this.SendPropertyChanged("Allowed_Amount");
                }
            }
        }

        [Column(Storage = "_Line_Item_Control_Number", DbType = "VarChar(50)")]
        public string Line_Item_Control_Number
        {
            get
            {
                return this._Line_Item_Control_Number;
            }
            set
            {
                if (this._Line_Item_Control_Number != value)
                {
                    this.SendPropertyChanging();
                    this._Line_Item_Control_Number = value;
                    this.SendPropertyChanged("Line_Item_Control_Number");
                }
            }
        }

        [Column(Storage = "_Modifiers", DbType = "Varchar(100)")]
        public string Modifiers
        {
            get
            {
                return this._Modifiers;
            }
            set
            {
                if (this._Modifiers != value)
                {
                    this.SendPropertyChanging();
                    this._Modifiers = value;
                    this.SendPropertyChanged("Modifiers");
                }
            }
        }

        /// <summary>
        /// Virtual so a subclass can change or extend how the event is raised; with no subscribers
        /// the null check makes the call do nothing.
        /// </summary>
        protected virtual void SendPropertyChanging()
        {
            if (this.PropertyChanging != null)
            {
                this.PropertyChanging(this, emptyChangingEventArgs);
            }
        }

        /// <summary>
        /// Unlike the changing event, each call builds fresh event args carrying the property name,
        /// so listeners can tell which column changed.
        /// </summary>
        protected virtual void SendPropertyChanged(string propertyName)
        {
            if (this.PropertyChanged != null)
            {
                this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
            }
        }
    }
}
