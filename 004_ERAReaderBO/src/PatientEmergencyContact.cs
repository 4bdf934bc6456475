namespace ERAReader.BO
{
    /// <summary>
    /// Emergency contact person of a patient.
    /// </summary>
    public class PatientEmergencyContact
    {
        public decimal ID { get; set; }
        public string FirstName { get; set; }
        public string LastName { get; set; }
        public string Phone { get; set; }
        public string PhoneType { get; set; }
    }
}
