/*
 * Represents one claim summary row: copay, payments and adjustments at the primary, secondary and
 * tertiary levels, other payment, take-back, charge, balance and a payment status string.
 */
namespace ERAReader.BO
{
    public class ClaimsSummaryReport
    {
        public string ClaimNo { get; set; }
        public decimal Copay { get; set; }
        public decimal PrimaryPayment { get; set; }
        public decimal PrimaryAdjustment { get; set; }
        public decimal SecondaryPayment { get; set; }
        public decimal SecondaryAdjustment { get; set; }
        public decimal TertitaryPayment { get; set; }
        public decimal TertitaryAdjustment { get; set; }
        public decimal OtherPayment { get; set; }
        public decimal TakeBack { get; set; }
        public decimal Adjustments { get; set; }
        public decimal Charge { get; set; }
        /// <summary>
        /// Balance is a stored value; the class does not compute it from Charge or the payment
        /// fields.
        /// </summary>
        public decimal Balance { get; set; }
        public string PaymentStatus { get; set; }
    }
}
