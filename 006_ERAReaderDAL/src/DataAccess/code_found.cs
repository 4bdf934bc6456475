/*
 * Maps rows of the dbo.code_found table to objects for LINQ to SQL, with one property per column.
 * Each Column attribute names a private field as Storage, so when rows are loaded the values are
 * written straight into those fields and the property setters are not run. The setters only assign
 * when the value differs and raise no change notification.
 */
using System;
using System.Data.Linq.Mapping;
using System.Data.Linq;

namespace ERAReader.DAL.DataAccess
{
    /// <summary>
    /// code_found table for maintaining ixtavio code and insurance name
    /// </summary>
    [Table(Name = "dbo.code_found")]
    public class code_found
    {
        // Members - Private       
        #region Data Members

        private decimal _ID;

        /// <summary>
        /// The string fields are null wherever the matching column is NULL, since all of those
        /// columns allow NULL in their mappings.
        /// </summary>
        private string _IxtavioCode;

        private string _InsName;

        private string _Emdeon_ID;

        private string _HF_Claim_PayerID;

        private string _HF_PayerID;

        #endregion
        // Constructor
        #region C Tors

        /// <summary>
        /// Default Constructor
        /// </summary>
        public code_found()

        {
        }

        #endregion


        #region Public Properties

        /// <summary>
        /// NOT NULL pairs with the non-nullable decimal; Decimal(18,0) holds whole numbers of up to
        /// 18 digits, so any fractional part set here has no column scale to keep it.
        /// </summary>
        [Column(Storage = "_ID", DbType = "Decimal(18,0) NOT NULL")]
        public decimal ID
        {
            get
            {
                return this._ID;
            }
            set
            {
                // Comparing decimals by value means setting 5 when the field already holds 5.0
                // counts as equal and leaves the field unchanged.
                if ((this._ID != value))
                {
                    this._ID = value;
                }
            }
        }

        [Column(Storage = "_IxtavioCode", DbType = "VarChar(50)")]
        public string IxtavioCode
        {
            get
            {
                return this._IxtavioCode;
            }
            set
            {
                // The string != operator compares text content, not references, so assigning equal
                // text is a no-op and a change from null to "" counts as a change.
                if ((this._IxtavioCode != value))
                {
                    this._IxtavioCode = value;
                }
            }
        }

        [Column(Storage = "_InsName", DbType = "VarChar(200)")]
        public string InsName
        {
            get
            {
                return this._InsName;
            }
            set
            {
                if ((this._InsName != value))
                {
                    this._InsName = value;
                }
            }
        }

        [Column(Storage = "_Emdeon_ID", DbType = "VarChar(50)")]
        public string Emdeon_ID
        {
            get
            {
                return this._Emdeon_ID;
            }
            set
            {
                if ((this._Emdeon_ID != value))
                {
                    this._Emdeon_ID = value;
                }
            }
        }

        [Column(Storage = "_HF_Claim_PayerID", DbType = "VarChar(50)")]
        public string HF_Claim_PayerID
        {
            get
            {
                return this._HF_Claim_PayerID;
            }
            set
            {
                if ((this._HF_Claim_PayerID != value))
                {
                    this._HF_Claim_PayerID = value;
                }
            }
        }

        [Column(Storage = "_HF_PayerID", DbType = "VarChar(50)")]
        public string HF_PayerID
        {
            get
            {
                return this._HF_PayerID;
            }
            set
            {
                if ((this._HF_PayerID != value))
                {
                    this._HF_PayerID = value;
                }
            }
        }

        #endregion
    }
}
