namespace ERAReader.BO
{
    /// <summary>
    /// One insurance policy of a patient as billed on a claim (tbl_Patient_Insurance_Info).
    /// </summary>
    public class PatientInsuranceInfo
    {
        public decimal ID { get; set; }
        public decimal? InsuranceID { get; set; }
        public string InsuranceComapnyName { get; set; }
        public string EmdeonITSId { get; set; }
        public string InsuranceType { get; set; }
        public string PolicyNumber { get; set; }
        public string GroupNumber { get; set; }
        public decimal SubscriberID { get; set; }
        public string RelationShip { get; set; }
        public string ClaimFillingIndicator { get; set; }
    }
}
