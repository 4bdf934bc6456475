using System;

namespace ERAReader.BO
{
    /// <summary>
    /// Copay still open on one appointment of a patient.
    /// </summary>
    public class PatientCopayHistory
    {
        public decimal ID { get; set; }
        public decimal PatientID { get; set; }
        public decimal ProviderID { get; set; }
        public string ProviderFirstName { get; set; }
        public string ProviderLastName { get; set; }
        public DateTime AppointmentDate { get; set; }
        public decimal CopayBalance { get; set; }
    }
}
