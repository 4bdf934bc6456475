/*
 * One procedure line of a claim: code, amount, units, service dates, modifiers, diagnosis codes,
 * payer paid, adjustment and NDC details. Claim.TotalAmount adds up the Amount of each entry in
 * its Procedures. Unset StartDate and EndDate default to DateTime.MinValue.
 */
using System;

namespace ERAReader.BO
{
    public class CPTCode
    {
        public Int64 Id { get; set; }
        public decimal Amount { get; set; }
        public decimal AttendingProvider { get; set; }
        public String AttendingProviderCode { get; set; }
        public String Modifiers { get; set; }
        public String ICD9Codes { get; set; }
        public String Code { get; set; }
        public decimal Unit { get; set; }
        public DateTime StartDate { get; set; }
        public DateTime EndDate { get; set; }
        public decimal PayerPaid { get; set; }
        public decimal Adjustment { get; set; }
        public DateTime? AdjudicatedDate { get; set; }
        public String NDCCode { get; set; }
        public String NDCMeasure { get; set; }
        public String NDCQuantity { get; set; }
    }
}
