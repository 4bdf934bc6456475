namespace ERAReader.BO
{
    /// <summary>
    /// Copays of one active insurance policy of a patient.
    /// </summary>
    public class InsuranceCopay
    {
        public decimal InsID { get; set; }
        public string InsuranceName { get; set; }
        public string InsuranceType { get; set; }
        public string PolicyNumber { get; set; }
        public bool IsPrimary { get; set; }
        public decimal PCPCopay { get; set; }
        public decimal SpecialistCopay { get; set; }
        public decimal VisitCoPay { get; set; }
    }
}
