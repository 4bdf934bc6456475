/*
 * Returns one page of a patient's claim lines: because the class is itself a List<PatientTracker>,
 * the lines are its own items, and paging counts and account totals ride along as extra
 * properties. Nothing here computes them; each stays zero until set.
 */
using System.Collections.Generic;

namespace ERAReader.BO
{
    /// <summary>
    /// One page of a patient's claim lines with the account totals.
    /// </summary>
    public class PatientAccountStatus : List<PatientTracker>
    {
        public int TotalRows { get; set; }
        public int TotalPages { get; set; }
        public decimal appAccoutnBalance { get; set; }
        public decimal appPatientBalance { get; set; }
        public decimal billedInsuranceCount { get; set; }
        public decimal claimsCompleteCount { get; set; }
        public decimal claimsStatementCount { get; set; }
        public decimal openClaimsCount { get; set; }
        public decimal totalCharges { get; set; }
        public decimal totalPayments { get; set; }
        public decimal totalPateintBalance { get; set; }
    }
}
