/*
 * Stores one PLB segment as ReadRemittanceAdvice reads it: PLB01 becomes ProviderNPI, PLB02
 * becomes FiscalPeriodDate, and each following composite and amount pair fills one numbered
 * triple. Pairs that are absent leave their triple null, so a PLB with two pairs fills only the
 * first two triples.
 */
namespace ERAReader.BO
{
    /// <summary>
    /// Provider-level adjustment of an 835 (PLB segment): up to six reason, identifier and amount
    /// triples for one provider and fiscal period.
    /// </summary>
    public class ProviderAdjustment
    {
        public string ProviderNPI { get; set; }
        public System.DateTime? FiscalPeriodDate { get; set; }
        /// <summary>
        /// Each reason code and identifier are the two halves of one ':' composite; for example
        /// "L6:XYZ" followed by "12.50" gives reason "L6", identifier "XYZ" and amount 12.50.
        /// </summary>
        public string AdjustmentReasonCode1 { get; set; }
        public string ProviderAdjustmenIdentifier1 { get; set; }
        public decimal? Monetary_Amount1 { get; set; }
        public string AdjustmentReasonCode2 { get; set; }
        public string ProviderAdjustmenIdentifier2 { get; set; }
        public decimal? Monetary_Amount2 { get; set; }
        public string AdjustmentReasonCode3 { get; set; }
        public string ProviderAdjustmenIdentifier3 { get; set; }
        public decimal? Monetary_Amount3 { get; set; }
        public string AdjustmentReasonCode4 { get; set; }
        public string ProviderAdjustmenIdentifier4 { get; set; }
        public decimal? Monetary_Amount4 { get; set; }
        public string AdjustmentReasonCode5 { get; set; }
        public string ProviderAdjustmenIdentifier5 { get; set; }
        public decimal? Monetary_Amount5 { get; set; }
        public string AdjustmentReasonCode6 { get; set; }
        public string ProviderAdjustmenIdentifier6 { get; set; }
        public decimal? Monetary_Amount6 { get; set; }
    }
}
