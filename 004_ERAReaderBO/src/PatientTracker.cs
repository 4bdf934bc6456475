using System;

namespace ERAReader.BO
{
    /// <summary>
    /// One claim line of a patient's account: charge, payments, balance and status.
    /// </summary>
    public class PatientTracker
    {
        public decimal claimID { get; set; }
        public DateTime dos { get; set; }
        public decimal charge { get; set; }
        public decimal payments { get; set; }
        public decimal patientBalance { get; set; }
        public int status { get; set; }
    }
}
