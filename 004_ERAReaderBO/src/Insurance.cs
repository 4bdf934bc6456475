using System;

namespace ERAReader.BO
{
    /// <summary>
    /// Insurance plan of a patient and the 270/271 eligibility exchange saved for it.
    /// </summary>
    public class Insurance
    {
        public decimal N_InsuranceId { get; set; }
        public string InsuranceName { get; set; }
        public string InsurancePlanTypeName { get; set; }
        public decimal? PatientID { get; set; }
        public DateTime? EligibleDate { get; set; }
        public decimal ID271 { get; set; }
        public string Text270 { get; set; }
        public string Message { get; set; }
    }
}
