namespace ERAReader.BO
{
    /// <summary>
    /// Credit card kept on file for a patient (tbl_Patient_Credit_Card_Detail).
    /// </summary>
    public class PatientCreditCardDetail
    {
        public decimal Id { get; set; }
        public decimal PatientID { get; set; }
        public string NameOnCard { get; set; }
        public decimal CC_Number { get; set; }
        public string CardCategory { get; set; }
        public int ExpiryMonth { get; set; }
        public int ExpiryYear { get; set; }
    }
}
